' Builds the row lists for a printed report of money movements from the tb08Gastos table, with one
' row object per non-deleted record. LISTAR filters by a date range and optionally by operation
' type. LISTAR_GASTOS_DE_UM_ORCAMENTO filters by the month and year of a budget record and
' optionally by expense category. Both then run the same pass on each row: read the eleven
' columns, look up a display name, add the row to running receipt and outflow totals, format
' amounts as text, and copy company, user and header data from NAVEGANDO and EU2 onto the row.
' Totals accumulate in read order, so each row carries the totals up to itself.
Imports Lanrobex

Public Class EntradasMaisSaidasUniversalRELATORIO

    Public Shared Function LISTAR(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date, ByVal Tipo50 As String, ByVal MondoColorido50 As Boolean) As List(Of EntradasMaisSaidasUniversalRELATORIO)

        ' CONDISAOTIPO is either empty or one extra placeholder clause. Whether it is empty later
        ' decides whether a third parameter is added, so the clause and that parameter must stay
        ' in step.
        Dim CONDISAOTIPO = ""
        If UCase(Tipo50) <> "TODOS" And UCase(Tipo50) <> "TODAS" Then
            CONDISAOTIPO = " AND Operacao = ?"
        Else
            CONDISAOTIPO = ""
        End If

        ' The connection opens before the Try, so a failure to open propagates without reaching
        ' the Finally. Once it is open, the Finally closes it on every exit path.
        Dim Vcon As New OleDb.OleDbConnection
        Vcon.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao : Vcon.Open()
        Dim VcmdVendaNormal As New OleDb.OleDbCommand
        Dim VdrVendaNormal As OleDb.OleDbDataReader = Nothing
        Try

        Dim REGISTOS_DO_RELATORIO As New List(Of EntradasMaisSaidasUniversalRELATORIO)
        ' The column order in these pieces fixes the ordinals read in the loop, from 0 for
        ' CodigoGasto to 10 for Operacao. Adding, removing or reordering a column means
        ' renumbering every Get call below.
        Dim VSELECT As String = "CodigoGasto, CodigoFornecedor, NumeroFactura, ValorGasto, "
        Dim VSELECT_EXTRA As String = "DataRegistoDiario, Username, "
        Dim Vselect_EXTRA_2 As String = "ValorCaixa, ValorBanco, "
        Dim Vselect_EXTRA_3 As String = "Comentario, CodigoCategoriaGasto, Operacao"

        Dim SELECIONAR_TUDO As String = VSELECT + VSELECT_EXTRA + Vselect_EXTRA_2 + Vselect_EXTRA_3

        ' OleDb binds ? markers by position, not by name, so the parameters below must be added in
        ' marker order: start date, end date, then the optional type.
        Dim VcondicaoDeBusca As String = " AND CDATE(DataRegistoDiario) BETWEEN ? AND ?"
        Dim Vcondicao As String = " WHERE Excluido = False"


        Dim VordernarPOR As String = " ORDER BY CDATE(DataRegistoDiario) ASC"
        Dim VSQL_HN As String = Vcondicao + VcondicaoDeBusca + CONDISAOTIPO + VordernarPOR
        Dim VSQL As String = "SELECT " & SELECIONAR_TUDO & " FROM tb08Gastos" & VSQL_HN & ""

        VcmdVendaNormal.CommandText = VSQL : VcmdVendaNormal.CommandType = System.Data.CommandType.Text : VcmdVendaNormal.Connection = Vcon
        ' The dates are bound as OleDbType.Date values, not pasted into the SQL. BETWEEN keeps
        ' both endpoints, and the bound values keep any time part, so a record later on the last
        ' day than Data_Fim50's time of day falls outside the range.
        VcmdVendaNormal.Parameters.Add("?", OleDb.OleDbType.Date).Value = Data_Inicio50
        VcmdVendaNormal.Parameters.Add("?", OleDb.OleDbType.Date).Value = Data_Fim50
        ' If(Tipo50, "") binds an empty string in place of Nothing, so the third marker still
        ' receives a value.
        If CONDISAOTIPO <> "" Then VcmdVendaNormal.Parameters.AddWithValue("?", If(Tipo50, ""))

        VdrVendaNormal = VcmdVendaNormal.ExecuteReader
        ' VcontadorDeLinhas starts at 0 and is raised before use, so the first row is numbered 1.
        Dim VcontadorDeLinhas = 0


        ' The four Gravar sums are, in order, receipt cash, receipt bank, outflow cash and outflow
        ' bank. The HOJE and ANO parts of the names mark receipts and outflows here, not a day or
        ' a year.
        Dim GravarMesYYY_HOJE As Double = 0
        Dim GravarMesXXX_HOJE As Double = 0

        Dim GravarMesYYY_ANO As Double = 0
        Dim GravarMesXXX_ANO As Double = 0

        ' These two totals sum ValorGasto, while the Gravar sums add ValorCaixa and ValorBanco.
        ' The two sets agree only when each row's cash plus bank equals its ValorGasto.
        Dim TotalGeralReceitas As Double = 0
        Dim TotalGeralDespesas As Double = 0

        Dim GeralSaldo As Double = 0


        ' Each Get call needs a non-null value of the matching type. A null column, or an amount
        ' not stored as Double, throws and aborts the whole list, and the Finally then closes the
        ' reader and the connection.
        While VdrVendaNormal.Read
            VcontadorDeLinhas = VcontadorDeLinhas + 1
            Dim REL As New EntradasMaisSaidasUniversalRELATORIO
            REL.Numeracao = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(VcontadorDeLinhas, 2)
            REL.CodigoGasto = VdrVendaNormal.GetString(0)
            REL.CodigoFornecedor = VdrVendaNormal.GetString(1)
            REL.NumeroFactura = VdrVendaNormal.GetString(2)
            REL.ValorGasto = VdrVendaNormal.GetDouble(3)

            Dim GASTODataVenda = VdrVendaNormal.GetDateTime(4)
            REL.DataRegisto = GASTODataVenda

            REL.UsernameRegistrador = VdrVendaNormal.GetString(5)

            REL.ValorCaixa = VdrVendaNormal.GetDouble(6)
            REL.ValorBanco = VdrVendaNormal.GetDouble(7)
            ' Ordinal 8 is the Comentario column, so fornecedorNome holds the record's comment
            ' text. That text feeds DescricaoGeral below, while the looked-up name goes to
            ' NomeDoFornecedor.
            Dim fornecedorNome = VdrVendaNormal.GetString(8)

            REL.CodigoCategoriaGasto = VdrVendaNormal.GetString(9)
            REL.TipoOperacao = VdrVendaNormal.GetString(10)

            ' The lookup may throw. The Catch then shows the raw CodigoFornecedor as the name and
            ' still adds ValorGasto to the matching total. The addition comes after the lookup
            ' inside the Try, so each row is counted exactly once whether or not the lookup
            ' succeeds.
            Try
                ' The test ignores letter case. ENTRADA or RECEITA makes a receipt, and any other
                ' value, including an empty one, counts as an outflow. The same test recurs below
                ' and must stay identical everywhere it appears.
                If UCase(REL.TipoOperacao) = "ENTRADA" Or UCase(REL.TipoOperacao) = "RECEITA" Then
                    ' A new Cliente is built for every row, with "Cliente" as its second argument
                    ' for receipts and "Fornecedor" for outflows.
                    Dim aplicacao As New Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Cliente")
                    REL.NomeDoFornecedor = aplicacao.BUSCAR_NOME_DE_UM_CLIENTE_POR_CODIGO(REL.CodigoFornecedor)
                    TotalGeralReceitas += REL.ValorGasto

                Else
                    Dim aplicacao As New Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Fornecedor")
                    REL.NomeDoFornecedor = aplicacao.BUSCAR_NOME_DE_UM_CLIENTE_POR_CODIGO(REL.CodigoFornecedor)
                    TotalGeralDespesas += REL.ValorGasto
                End If
            Catch ex As Exception
                REL.NomeDoFornecedor = REL.CodigoFornecedor
                If UCase(REL.TipoOperacao) = "ENTRADA" Or UCase(REL.TipoOperacao) = "RECEITA" Then TotalGeralReceitas += REL.ValorGasto Else TotalGeralDespesas += REL.ValorGasto
            End Try

            ' These four sums are cash and bank inflows (ENTRADA or RECEITA) and cash and bank
            ' outflows (every other operation). They grow row by row, so each row carries the totals
            ' up to and including itself, and the last row holds the final figures.
            If UCase(REL.TipoOperacao) = "ENTRADA" Or UCase(REL.TipoOperacao) = "RECEITA" Then
                GravarMesYYY_HOJE += REL.ValorCaixa
                GravarMesXXX_HOJE += REL.ValorBanco
            Else
                GravarMesYYY_ANO += REL.ValorCaixa
                GravarMesXXX_ANO += REL.ValorBanco
            End If
            ' Example: a receipt of 100 (cash 60, bank 40) followed by an outflow of 30 (cash 30,
            ' bank 0). After the first row, receipts are 100, outflows 0 and the balance 100.
            ' After the second, outflows are 30 and the balance 70. The balance is recomputed from
            ' the two running totals each time, not accumulated on its own.
            GeralSaldo = TotalGeralReceitas - TotalGeralDespesas
            ' The global totals use the fixed code "AOA" with True as the second argument. The
            ' per-row amounts below instead use the current NÓS_MOEDAS code with False.
            REL.GlobalTotalReceitas = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(TotalGeralReceitas, True, "AOA", 4)
            REL.GlobalTotalDespesas = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(TotalGeralDespesas, True, "AOA", 4)
            REL.GlobalTotalSaldo = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(GeralSaldo, True, "AOA", 4)

            ' GravarMesYYY_ANO_TOTAL is receipt cash plus receipt bank, and GravarMesXXX_ANO_TOTAL
            ' is outflow cash plus outflow bank. In the example above they are 100 and 30 after
            ' the second row.
            Dim GravarMesYYY_ANO_TOTAL = GravarMesYYY_HOJE + GravarMesXXX_HOJE
            Dim GravarMesXXX_ANO_TOTAL = GravarMesYYY_ANO + GravarMesXXX_ANO

            REL.ValorTotalEntradasBancoCopia = GravarMesXXX_HOJE
            REL.ValorTotalEntradasCaixaCopia = GravarMesYYY_HOJE
            REL.ValorTotalSaidasCaixaCopia = GravarMesYYY_ANO
            REL.ValorTotalSaidasBancoCopia = GravarMesXXX_ANO
            REL.ValorTotalEntradas = GravarMesYYY_ANO_TOTAL
            REL.ValorTotalSaidas = GravarMesXXX_ANO_TOTAL


            ' The currency code is read from NAVEGANDO.NÓS_MOEDAS on each row, and every amount
            ' passes 4 as the last formatting argument.
            Dim VarCodMoeda = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda
            REL.ValorGastoTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(REL.ValorGasto, False, VarCodMoeda, 4)
            REL.ValorBancoTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(REL.ValorBanco, False, VarCodMoeda, 4)
            REL.ValorCaixaTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(REL.ValorCaixa, False, VarCodMoeda, 4)


            REL.ValorTotalSaidasCaixaCopiaTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(REL.ValorTotalSaidasCaixaCopia, False, VarCodMoeda, 4)
            REL.ValorTotalSaidasBancoCopiaTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(REL.ValorTotalSaidasBancoCopia, False, VarCodMoeda, 4)
            REL.ValorTotalEntradasCaixaCopiaTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(REL.ValorTotalEntradasCaixaCopia, False, VarCodMoeda, 4)
            REL.ValorTotalEntradasBancoCopiaTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(REL.ValorTotalEntradasBancoCopia, False, VarCodMoeda, 4)
            REL.ValorTotalSaidasTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(REL.ValorTotalSaidas, False, VarCodMoeda, 4)
            REL.ValorTotalEntradasTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(REL.ValorTotalEntradas, False, VarCodMoeda, 4)

            ' DescricaoGeral takes the form "Pelo(a): <comment> (Fac. nº <invoice>)", with
            ' fornecedorNome and NumeroFactura inserted as read.
            Dim ESTEdoc = " (Fac. nº " & REL.NumeroFactura & ")"

            REL.DescricaoGeral = "Pelo(a): " + fornecedorNome + ESTEdoc
            ' Receipts fill only DescricaoEntrada and outflows fill only DescricaoSaida, so the
            ' report can show them in separate columns. Green and red are used only when
            ' MondoColorido50 is True; otherwise both are black.
            If UCase(REL.TipoOperacao) = "ENTRADA" Or UCase(REL.TipoOperacao) = "RECEITA" Then

                REL.DescricaoEntrada = REL.DescricaoGeral
                If MondoColorido50 = True Then
                    REL.CorDaOperacao = "Green"
                Else
                    REL.CorDaOperacao = "Black"

                End If

                REL.DescricaoSaida = ""

            Else
                REL.DescricaoEntrada = ""
                If MondoColorido50 = True Then
                    REL.CorDaOperacao = "Red"
                Else
                    REL.CorDaOperacao = "Black"
                End If
                REL.DescricaoSaida = REL.DescricaoGeral
            End If
            ' Equal dates show a single date; otherwise the period reads "start - end". The Dates
            ' become text through VB's implicit Date-to-String conversion.
            If Data_Inicio50 = Data_Fim50 Then
                REL.PeriodoDoRelatorio = Data_Inicio50
            Else
                REL.PeriodoDoRelatorio = Data_Inicio50 & " - " & Data_Fim50
            End If
            Dim VARdiaDoMes = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim VARmesDoMes = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Month, 2)

            ' Day and month come from Now, so the signature line shows the day the report is
            ' built, not a date from the data. The city is uppercased and the month is spelled out
            ' by BUSCAR_NOME_APARTIR_DO_NUMERO.
            REL.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.City) + ", AOS " & VARdiaDoMes & " DE " & Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) & " DE " & Now.Year
            ' The logo path is the company photo folder joined to "/Logo.png" with a forward
            ' slash.
            REL.CaminhoLogo1 = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
            ' The header is three pieces joined with CR LF and then uppercased as a whole: name;
            ' address and NIF; telephones, then the province followed by "-Angola".
            Dim CABcARAcTERferramENTA = NAVEGANDO.NÓS_SOMOS.Designacao & Chr(13) & Chr(10)
            Dim CABcARAcTERferramENTA1 = NAVEGANDO.NÓS_SOMOS.Endereco & Chr(13) & Chr(10) & "NIF: " & NAVEGANDO.NÓS_SOMOS.Contribuinte & Chr(13) & Chr(10)
            Dim CABcARAcTERferramENTA2 = "Tel: " & NAVEGANDO.NÓS_SOMOS.Telefones & Chr(13) & Chr(10) & NAVEGANDO.NÓS_SOMOS.Provincia & "-Angola"
            REL.CabecalhoDoRelatorio = UCase(CABcARAcTERferramENTA & CABcARAcTERferramENTA1 & CABcARAcTERferramENTA2)

            ' These company and user fields are the same on every row, so whatever reads the list
            ' can take them from any row, including the first.
            REL.NIF = NAVEGANDO.NÓS_SOMOS.Contribuinte
            REL.EMAIL = NAVEGANDO.NÓS_SOMOS.Email
            REL.TELEFONE = NAVEGANDO.NÓS_SOMOS.Telefones
            REL.ENDERECO = NAVEGANDO.NÓS_SOMOS.Sede
            REL.NomeDoSenhorUtilizador = EU2.NOME_COMPLETO
            REL.USERNAME = EU2.USER_NAME

            ' DadosDoCabecalho is a second, labelled header block. Unlike CabecalhoDoRelatorio it
            ' keeps its letter case, and it takes the address from Sede rather than Endereco.
            Dim CABEC1 = "NIF: " & REL.NIF & Chr(13) & Chr(10)
            Dim CABEC2 = "ENDEREÇO: " & REL.ENDERECO & Chr(13) & Chr(10)
            Dim CABEC3 = "EMAIL: " & REL.EMAIL & Chr(13) & Chr(10)
            Dim CABEC4 = "TELEFONE: " & REL.TELEFONE

            REL.DadosDoCabecalho = CABEC1 & CABEC2 & CABEC3 & CABEC4
            REL.NomeDaEmpresa = NAVEGANDO.NÓS_SOMOS.Designacao
            REL.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE

            ' Rows are added in read order, which is the ORDER BY date order, so the last element
            ' carries the final running totals.
            REGISTOS_DO_RELATORIO.Add(REL)
        End While
        ' The Finally closes the reader and the connection again; closing an OleDb connection that
        ' is already closed has no effect.
        Vcon.Close()

        Return REGISTOS_DO_RELATORIO
        Finally
            If VdrVendaNormal IsNot Nothing Then VdrVendaNormal.Close()
            Vcon.Close()
        End Try

    End Function
    Public Shared Function LISTAR_GASTOS_DE_UM_ORCAMENTO(ByVal IdOrcamento50 As String, ByVal IdCatGasto50 As String, ByVal MondoColorido50 As Boolean) As List(Of EntradasMaisSaidasUniversalRELATORIO)


        Dim ORCAMENTO As New OrcamentoMensal99(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim numeroDoMes, AnointVenda As Integer
        Dim GravarCategoria As String
        Dim C As New OrcamentoMensal99(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        C = ORCAMENTO.BUSCAR_UMA_VENDA(IdOrcamento50)
        AnointVenda = C.AnoFiscal
        numeroDoMes = C.CodigoMes

        GravarCategoria = ""
        Dim Vcon As New OleDb.OleDbConnection
        Vcon.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao : Vcon.Open()
        Dim VcmdVendaNormal As New OleDb.OleDbCommand
        Dim VdrVendaNormal As OleDb.OleDbDataReader = Nothing
        Try

        Dim REGISTOS_DO_RELATORIO As New List(Of EntradasMaisSaidasUniversalRELATORIO)
        Dim VSELECT As String = "CodigoGasto, CodigoFornecedor, NumeroFactura, ValorGasto, "
        Dim VSELECT_EXTRA As String = "DataRegistoDiario, Username, "
        Dim Vselect_EXTRA_2 As String = "ValorCaixa, ValorBanco, "
        Dim Vselect_EXTRA_3 As String = "Comentario, CodigoCategoriaGasto, Operacao"

        Dim SELECIONAR_TUDO As String = VSELECT + VSELECT_EXTRA + Vselect_EXTRA_2 + Vselect_EXTRA_3

        ' Year and month are integers written straight into the SQL text, so no parameter is bound
        ' for them. For CodigoMes 3 the filter ends in "MONTH(DataRegistoDiario) = 3".
        Dim VcondicaoDeBusca As String = " AND YEAR(DataRegistoDiario) = " & AnointVenda & " AND MONTH(DataRegistoDiario) = " & numeroDoMes & ""
        If UCase(IdOrcamento50) = "TODOS" Then VcondicaoDeBusca = ""
        Dim VcondicaoDeBusca_Categoria As String = " AND CodigoCategoriaGasto = ?"
        If UCase(IdCatGasto50) = "TODAS" Or UCase(IdCatGasto50) = "TODOS" Then VcondicaoDeBusca_Categoria = ""
        Dim Vcondicao As String = " WHERE Excluido = False"


        ' This query has no ORDER BY, so the row numbering and the running totals follow whatever
        ' order the database returns.
        Dim VSQL_HN As String = Vcondicao + VcondicaoDeBusca + VcondicaoDeBusca_Categoria
        Dim VSQL As String = "SELECT " & SELECIONAR_TUDO & " FROM tb08Gastos" & VSQL_HN & ""

        VcmdVendaNormal.CommandText = VSQL : VcmdVendaNormal.CommandType = System.Data.CommandType.Text : VcmdVendaNormal.Connection = Vcon
        ' The category marker is the only ? this query can contain. The parameter is added only
        ' when that clause is kept, so the parameter count always matches the marker count, either
        ' zero or one.
        If VcondicaoDeBusca_Categoria <> "" Then VcmdVendaNormal.Parameters.AddWithValue("?", If(IdCatGasto50, ""))

        VdrVendaNormal = VcmdVendaNormal.ExecuteReader
        Dim VcontadorDeLinhas = 0


        Dim GravarMesYYY_HOJE As Double = 0
        Dim GravarMesXXX_HOJE As Double = 0

        Dim GravarMesYYY_ANO As Double = 0
        Dim GravarMesXXX_ANO As Double = 0

        Dim TotalGeralReceitas_ANO As Double = 0
        Dim TotalGeralDespesas_ANO As Double = 0

        Dim GeralSaldo_ANO As Double = 0

        ' The loop repeats LISTAR's per-row pass column for column, so a change to one pass needs
        ' the same change in the other to keep the rows alike.
        While VdrVendaNormal.Read

            VcontadorDeLinhas = VcontadorDeLinhas + 1
            Dim REL As New EntradasMaisSaidasUniversalRELATORIO
            REL.Numeracao = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(VcontadorDeLinhas, 2)
            REL.CodigoGasto = VdrVendaNormal.GetString(0)
            REL.CodigoFornecedor = VdrVendaNormal.GetString(1)
            REL.NumeroFactura = VdrVendaNormal.GetString(2)
            REL.ValorGasto = VdrVendaNormal.GetDouble(3)

            Dim GASTODataVenda = VdrVendaNormal.GetDateTime(4)
            REL.DataRegisto = GASTODataVenda

            REL.UsernameRegistrador = VdrVendaNormal.GetString(5)

            REL.ValorCaixa = VdrVendaNormal.GetDouble(6)
            REL.ValorBanco = VdrVendaNormal.GetDouble(7)
            ' As in LISTAR, ordinal 8 is Comentario, so the description shows the comment text.
            Dim fornecedorNome = VdrVendaNormal.GetString(8)

            REL.CodigoCategoriaGasto = VdrVendaNormal.GetString(9)
            REL.TipoOperacao = VdrVendaNormal.GetString(10)


            ' Same rule as in LISTAR: a failed lookup falls back to CodigoFornecedor, and the
            ' amount is still counted once.
            Try
                If UCase(REL.TipoOperacao) = "ENTRADA" Or UCase(REL.TipoOperacao) = "RECEITA" Then
                    Dim aplicacao As New Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Cliente")
                    REL.NomeDoFornecedor = aplicacao.BUSCAR_NOME_DE_UM_CLIENTE_POR_CODIGO(REL.CodigoFornecedor)
                    TotalGeralReceitas_ANO += REL.ValorGasto

                Else
                    Dim aplicacao As New Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Fornecedor")
                    REL.NomeDoFornecedor = aplicacao.BUSCAR_NOME_DE_UM_CLIENTE_POR_CODIGO(REL.CodigoFornecedor)
                    TotalGeralDespesas_ANO += REL.ValorGasto
                End If
            Catch ex As Exception
                REL.NomeDoFornecedor = REL.CodigoFornecedor
                If UCase(REL.TipoOperacao) = "ENTRADA" Or UCase(REL.TipoOperacao) = "RECEITA" Then TotalGeralReceitas_ANO += REL.ValorGasto Else TotalGeralDespesas_ANO += REL.ValorGasto
            End Try

            ' These are running cash and bank sums for ENTRADA or RECEITA rows and for all other
            ' rows. Each row holds the totals up to itself.
            If UCase(REL.TipoOperacao) = "ENTRADA" Or UCase(REL.TipoOperacao) = "RECEITA" Then
                GravarMesYYY_HOJE += REL.ValorCaixa
                GravarMesXXX_HOJE += REL.ValorBanco

            Else
                GravarMesYYY_ANO += REL.ValorCaixa
                GravarMesXXX_ANO += REL.ValorBanco
            End If
            ' The _ANO totals cover only the selected rows and run exactly as in LISTAR; the
            ' suffix marks no yearly scope.
            GeralSaldo_ANO = TotalGeralReceitas_ANO - TotalGeralDespesas_ANO
            REL.GlobalTotalReceitas = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(TotalGeralReceitas_ANO, True, "AOA", 4)
            REL.GlobalTotalDespesas = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(TotalGeralDespesas_ANO, True, "AOA", 4)
            REL.GlobalTotalSaldo = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(GeralSaldo_ANO, True, "AOA", 4)

            Dim GravarMesYYY_ANO_TOTAL = GravarMesYYY_HOJE + GravarMesXXX_HOJE
            Dim GravarMesXXX_ANO_TOTAL = GravarMesYYY_ANO + GravarMesXXX_ANO

            REL.ValorTotalEntradasBancoCopia = GravarMesXXX_HOJE
            REL.ValorTotalEntradasCaixaCopia = GravarMesYYY_HOJE
            REL.ValorTotalSaidasCaixaCopia = GravarMesYYY_ANO
            REL.ValorTotalSaidasBancoCopia = GravarMesXXX_ANO
            REL.ValorTotalEntradas = GravarMesYYY_ANO_TOTAL
            REL.ValorTotalSaidas = GravarMesXXX_ANO_TOTAL


            Dim VarCodMoeda = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda
            REL.ValorGastoTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(REL.ValorGasto, False, VarCodMoeda, 4)
            REL.ValorBancoTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(REL.ValorBanco, False, VarCodMoeda, 4)
            REL.ValorCaixaTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(REL.ValorCaixa, False, VarCodMoeda, 4)


            REL.ValorTotalSaidasCaixaCopiaTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(REL.ValorTotalSaidasCaixaCopia, False, VarCodMoeda, 4)
            REL.ValorTotalSaidasBancoCopiaTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(REL.ValorTotalSaidasBancoCopia, False, VarCodMoeda, 4)
            REL.ValorTotalEntradasCaixaCopiaTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(REL.ValorTotalEntradasCaixaCopia, False, VarCodMoeda, 4)
            REL.ValorTotalEntradasBancoCopiaTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(REL.ValorTotalEntradasBancoCopia, False, VarCodMoeda, 4)
            REL.ValorTotalSaidasTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(REL.ValorTotalSaidas, False, VarCodMoeda, 4)
            REL.ValorTotalEntradasTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(REL.ValorTotalEntradas, False, VarCodMoeda, 4)

            Dim ESTEdoc = " (Fac. nº " & REL.NumeroFactura & ")"
            REL.DescricaoGeral = "Pelo(a): " + fornecedorNome + ESTEdoc
            If UCase(REL.TipoOperacao) = "ENTRADA" Or UCase(REL.TipoOperacao) = "RECEITA" Then

                REL.DescricaoEntrada = REL.DescricaoGeral
                If MondoColorido50 = True Then
                    REL.CorDaOperacao = "Green"
                Else
                    REL.CorDaOperacao = "Black"

                End If
                REL.DescricaoSaida = ""

            Else
                REL.DescricaoEntrada = ""
                If MondoColorido50 = True Then
                    REL.CorDaOperacao = "Red"
                Else
                    REL.CorDaOperacao = "Black"
                End If
                REL.DescricaoSaida = REL.DescricaoGeral
            End If


            Dim VARdiaDoMes = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim VARmesDoMes = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Month, 2)

            ' Unlike LISTAR, the city in the signature line is the fixed text "UÍGE" rather than
            ' NÓS_SOMOS.City.
            REL.DataAssinatura = "UÍGE, AOS " & VARdiaDoMes & " DE " & Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) & " DE " & Now.Year
            REL.CaminhoLogo1 = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
            Dim CABcARAcTERferramENTA = NAVEGANDO.NÓS_SOMOS.Designacao & Chr(13) & Chr(10)
            Dim CABcARAcTERferramENTA1 = NAVEGANDO.NÓS_SOMOS.Endereco & Chr(13) & Chr(10) & "NIF: " & NAVEGANDO.NÓS_SOMOS.Contribuinte & Chr(13) & Chr(10)
            Dim CABcARAcTERferramENTA2 = "Tel: " & NAVEGANDO.NÓS_SOMOS.Telefones & Chr(13) & Chr(10) & NAVEGANDO.NÓS_SOMOS.Provincia & "-Angola"
            REL.CabecalhoDoRelatorio = UCase(CABcARAcTERferramENTA & CABcARAcTERferramENTA1 & CABcARAcTERferramENTA2)

            REL.NIF = NAVEGANDO.NÓS_SOMOS.Contribuinte
            REL.EMAIL = NAVEGANDO.NÓS_SOMOS.Email
            REL.TELEFONE = NAVEGANDO.NÓS_SOMOS.Telefones
            REL.ENDERECO = NAVEGANDO.NÓS_SOMOS.Sede
            REL.NomeDoSenhorUtilizador = EU2.NOME_COMPLETO
            REL.USERNAME = EU2.USER_NAME

            Dim CABEC1 = "NIF: " & REL.NIF & Chr(13) & Chr(10)
            Dim CABEC2 = "ENDEREÇO: " & REL.ENDERECO & Chr(13) & Chr(10)
            Dim CABEC3 = "EMAIL: " & REL.EMAIL & Chr(13) & Chr(10)
            Dim CABEC4 = "TELEFONE: " & REL.TELEFONE

            REL.DadosDoCabecalho = CABEC1 & CABEC2 & CABEC3 & CABEC4
            REL.NomeDaEmpresa = NAVEGANDO.NÓS_SOMOS.Designacao
            REL.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
            ' Rows keep read order, so the last one holds the final totals.
            REGISTOS_DO_RELATORIO.Add(REL)
        End While
        Vcon.Close()

        Return REGISTOS_DO_RELATORIO
        Finally
            If VdrVendaNormal IsNot Nothing Then VdrVendaNormal.Close()
            Vcon.Close()
        End Try

    End Function
    ''' <summary>
    ''' The row's position counted from 1, turned into text by ConversaoPARAELIMINAR with length
    ''' argument 2.
    ''' </summary>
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
    Public Property NomeDoFornecedor As String
    Public Property CodigoFornecedor As String
    Public Property NumeroFactura As String
    ''' <summary>
    ''' The Operacao value as read. ENTRADA or RECEITA, in any case, marks a receipt; anything else
    ''' marks an outflow.
    ''' </summary>
    Public Property TipoOperacao As String
    ''' <summary>
    ''' "Green" for receipts and "Red" for outflows, or "Black" for both when colour is off.
    ''' </summary>
    Public Property CorDaOperacao As String
    ''' <summary>
    ''' Declared as String but assigned a DateTime, so it holds the date as text from VB's implicit
    ''' conversion.
    ''' </summary>
    Public Property DataRegisto As String
    Public Property Hora As String
    Public Property TituloDoRelatorio As String
    Public Property CabecalhoDoRelatorio As String
    Public Property DadosDoCabecalho As String
    Public Property DataAssinatura As String

    Public Property NomeDaEmpresa As String
    Public Property NomeDoSenhorUtilizador As String
    Public Property NomeDoGerente As String
    Public Property USERNAME As String
    Public Property NIF As String
    Public Property ENDERECO As String
    Public Property TELEFONE As String
    Public Property EMAIL As String
    Public Property CaminhoLogo1 As String
    Public Property Foto As String
    Public Property RodapePublicidadeJALNEVAN As String
    Public Property TotalDeRegistos As Double
    Public Property PeriodoDoRelatorio As String


    ''' <summary>
    ''' Both methods overwrite these three on every row they build, with the formatted running
    ''' receipts, outflows and balance.
    ''' </summary>
    Public Property GlobalTotalReceitas As String = "777"
    Public Property GlobalTotalDespesas As String = "777"
    Public Property GlobalTotalSaldo As String = "777"


    ''' <summary>
    ''' Running receipt cash plus bank, up to and including this row.
    ''' </summary>
    Public Property ValorTotalEntradas As Double
    Public Property ValorTotalEntradasTexto As String

    ''' <summary>
    ''' Running outflow cash plus bank, up to and including this row.
    ''' </summary>
    Public Property ValorTotalSaidas As Double
    Public Property ValorTotalSaidasTexto As String

    ''' <summary>
    ''' The four Copia values split those two totals into bank and cash. Each has a matching Texto
    ''' formatted with the current currency code.
    ''' </summary>
    Public Property ValorTotalEntradasBancoCopia As Double
    Public Property ValorTotalEntradasBancoCopiaTexto As String

    Public Property ValorTotalEntradasCaixaCopia As Double
    Public Property ValorTotalEntradasCaixaCopiaTexto As String

    Public Property ValorTotalSaidasBancoCopia As Double
    Public Property ValorTotalSaidasBancoCopiaTexto As String

    Public Property ValorTotalSaidasCaixaCopia As Double

    Public Property ValorTotalSaidasCaixaCopiaTexto As String

    ''' <summary>
    ''' The cash and bank amounts of this row as read. ValorGasto is the amount that feeds the
    ''' global receipt and outflow totals.
    ''' </summary>
    Public Property ValorCaixa As Double
    Public Property ValorCaixaTexto As String
    Public Property ValorBanco As Double
    Public Property ValorBancoTexto As String
    Public Property ValorGasto As Double
    Public Property ValorGastoTexto As String


End Class
