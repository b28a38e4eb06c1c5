' Builds the row list for a monthly budget report from the rubric lines of one budget. The shared
' function reads that budget's lines from tb08RubricasDoOrcamento over OleDb and turns each line
' into an OrcamentoRELATORIO. It splits the lines into receitas and despesas, keeps running
' planned and executed totals, and formats the amounts as currency text. It also copies company
' header text, the signature date and the title onto every row. Each row therefore carries its own
' values, totals covering only the rows read up to it, and the same report-wide text.
Imports Torvalor

''' <summary>
''' One instance is one report row: the rubric's own amounts sit beside cumulative totals and header
''' text that repeat unchanged on every row.
''' </summary>
Public Class OrcamentoRELATORIO

    Public Property NumeroOrdem As String
    Public Property CodigoMes As String
    Public Property NomeMes As String
    Public Property UsernameRegistrador As String
    Public Property NomeDaPessoaQueRegistou As String

    Public Property NomeDoFornecedor As String
    Public Property CodigoFornecedor As String
    Public Property DataRegisto As Date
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
    Public Property GlobalObsOrcamento As String
    Public Property GlobalCorObsOrcamento As String
    ''' <summary>
    ''' Global amounts add up executed values (ValorExecutado), while the Total amounts further down
    ''' add up planned values (ValorPrevisto); both are running sums as of this row.
    ''' </summary>
    Public Property GlobalReceitas As Double
    Public Property GlobalDespesas As Double
    Public Property GlobalSaldo As Double
    Public Property GlobalReceitasTexto As String
    Public Property GlobalDespesasTexto As String
    Public Property GlobalSaldoTexto As String
    Public Property GlobalCorSaldo As String
    Public Property ValorPrevisto As Double
    Public Property ValorPrevistoTexto As String
    Public Property ValorExecutado As Double
    Public Property ValorExecutadoTexto As String
    Public Property ValorSaldo As Double
    Public Property ValorSaldoTexto As String
    Public Property NomeDaRubrica As String
    Public Property ApelidoDaRubrica As String
    Public Property NomeDaClasse As String
    Public Property ApelidoDaClasse As String
    Public Property Totalreceitas As Double
    Public Property TotalReceitasTexto As String
    Public Property TotalDespesas As Double
    Public Property TotalDespesasTexto As String
    Public Property TotalSaldoGeral As Double
    Public Property TotalSaldoGeralTexto As String
    Public Property CodigoOrcamento As String
    Public Property CodigoRubrica As String
    Public Property Natureza As String
    Public Property NaturezaObservacao As String
    Public Property CorValorPrevisto As String
    Public Property CorValorExecutado As String
    Public Property CorValorResidual As String
    Public Property CorDoNome As String
    Public Property CorDaClasse As String
    Public Property CorDaNatureza As String

    ''' <summary>
    ''' Takes the budget code, a stage word (INICIO, FINAL or GERAL, compared in upper case) and
    ''' whether the status colour is kept, and returns one row per rubric line, or an empty list
    ''' when the budget has none.
    ''' </summary>
    Public Shared Function LISTAR_REGISTO_DE_ORCAMENTO(CodigoOrcamento50 As String, Etapa_INICIO_ou_FINAL_ou_GERAL50 As String, UsarCor500 As Boolean) As List(Of OrcamentoRELATORIO)

        Dim CAMPO01, CAMPO02, CAMPO03, CAMPO04, CAMPO05, CAMPO07, CAMPO08, CAMPO09 As String

        Dim Conex As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Conex.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ' Open happens before the Try, so a failed Open propagates with nothing to close; after
        ' it, the Finally closes the connection on every path.
        Conex.Open()
        Try

        CAMPO01 = "CodigoRubricaOrcamento, CodigoCategoriaGasto, NomeCategoriaGasto, ApelidoDaCategoria,"
        CAMPO02 = "DataRegistoDiario, Nomedeusuario, ValorPrevisto, ValorRealizado,"
        CAMPO03 = "SaldoDaRubrica, CodigoDaContaPGC, Natureza, NomeDaClasse, ApelidoClasse"
        CAMPO04 = ""
        CAMPO05 = " ORDER BY Natureza DESC"
        CAMPO08 = CAMPO01 & CAMPO02 & CAMPO03 & CAMPO04
        CAMPO07 = "CodigoOrcamento = ?"


        ' The column order here fixes the Item indexes read below. Descending Natureza puts
        ' "Receita" lines before "Despesa" lines.
        CAMPO09 = "SELECT " & CAMPO08 & " FROM tb08RubricasDoOrcamento WHERE " & CAMPO07 & "" & CAMPO05 & ""
        Comando.CommandText = CAMPO09
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conex
        ' OleDb binds "?" by position, not by name. A Nothing code is sent as an empty string
        ' instead of a null value.
        Comando.Parameters.AddWithValue("?", If(CodigoOrcamento50, ""))
        Dim Resultado As OleDb.OleDbDataReader
        Resultado = Comando.ExecuteReader


        Dim Lista As New List(Of OrcamentoRELATORIO)
        Dim NumeroDeRegistos As Integer = 0
        Dim NumeroDeReceitas As Integer = 0
        Dim NumeroDeDespesas As Integer = 0

        ' These four sums are never reset inside the loop, so each row receives the totals of all
        ' rows read so far.
        Dim TotalReceitas, TotalDespesas, GlobalReceitas, GlobalDespesas As Double
        TotalReceitas = 0
        TotalDespesas = 0
        GlobalReceitas = 0
        GlobalDespesas = 0


        Do While Resultado.Read


            Dim novo As New OrcamentoRELATORIO

            ' Values are converted implicitly to each property's type, so a DBNull in any column
            ' throws and ends the call; the Finally still closes the connection.
            novo.CodigoOrcamento = Resultado.Item(0)
            novo.CodigoRubrica = Resultado.Item(1)
            novo.NomeDaRubrica = Resultado.Item(2)
            novo.ApelidoDaRubrica = Resultado.Item(3)
            novo.DataRegisto = Resultado.Item(4)
            novo.UsernameRegistrador = Resultado.Item(5)
            novo.ValorPrevisto = Resultado.Item(6)
            novo.ValorExecutado = Resultado.Item(7)
            novo.ValorSaldo = Resultado.Item(8)
            Dim CodigoMoeda As String = Resultado.Item(9)
            novo.Natureza = Resultado.Item(10)
            novo.NomeDaClasse = Resultado.Item(11)
            novo.ApelidoDaClasse = Resultado.Item(12)

            ' CodigoMes holds the month number of the record date as text, for example "3" for
            ' March, and NomeMes is derived from it.
            novo.CodigoMes = novo.DataRegisto.Month
            novo.NomeMes = BUSCAR_NOME_APARTIR_DO_NUMERO_InicialMaiuscula(novo.CodigoMes)

            ' Natureza is compared in upper case; "RECEITA" or "ENTRADA" counts as revenue and
            ' anything else, including an empty value, as expense. Each nature keeps its own
            ' counter, and NumeroOrdem takes the current one (width 2 is passed). Two receitas
            ' followed by three despesas therefore number 1, 2, 1, 2, 3.
            If UCase(novo.Natureza) = "RECEITA" Or UCase(novo.Natureza) = "ENTRADA" Then
                NumeroDeReceitas = NumeroDeReceitas + 1
                NumeroDeRegistos = NumeroDeReceitas
                novo.NaturezaObservacao = " Receitas"
                TotalReceitas = TotalReceitas + novo.ValorPrevisto
                GlobalReceitas = GlobalReceitas + novo.ValorExecutado
            Else
                NumeroDeDespesas = NumeroDeDespesas + 1
                NumeroDeRegistos = NumeroDeDespesas
                novo.NaturezaObservacao = "Despesas"
                TotalDespesas = TotalDespesas + novo.ValorPrevisto
                GlobalDespesas = GlobalDespesas + novo.ValorExecutado
            End If
            ' @------------------------------------------------------------------------------- SEPARAR AS RECEITAS DAS DESPESAS COM DETERMINACAO DE DOIS USUARIOS QUE RESPONDERAO PELOS FORNECEDORES OU CLIENTES
            Try
                ' The name lookup uses the "Cliente" table for revenue and "Fornecedor" otherwise;
                ' if the lookup throws, the code itself is shown as the name.
                If UCase(novo.Natureza) = "RECEITA" Or UCase(novo.Natureza) = "ENTRADA" Then
                    Dim Instancia As New Lanrobex.Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Cliente")
                    novo.NomeDoFornecedor = Instancia.BUSCAR_NOME_DE_UM_CLIENTE_POR_CODIGO(novo.CodigoFornecedor)
                Else
                    Dim Instancia As New Lanrobex.Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Fornecedor")
                    novo.NomeDoFornecedor = Instancia.BUSCAR_NOME_DE_UM_CLIENTE_POR_CODIGO(novo.CodigoFornecedor)
                End If
            Catch ex As Exception
                novo.NomeDoFornecedor = novo.CodigoFornecedor
            End Try
            '@---------------------------------------------------------------------------
            novo.NumeroOrdem = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NumeroDeRegistos, 2)

            ' Worked example: a receita planned at 1000 and executed at 800, then a despesa
            ' planned at 600 and executed at 900. Row 1 gets TotalSaldoGeral 1000 and GlobalSaldo
            ' 800. Row 2 gets TotalSaldoGeral 400 and GlobalSaldo -100.
            novo.Totalreceitas = TotalReceitas
            novo.TotalDespesas = TotalDespesas

            novo.GlobalReceitas = GlobalReceitas
            novo.GlobalDespesas = GlobalDespesas

            novo.TotalSaldoGeral = novo.Totalreceitas - novo.TotalDespesas
            novo.GlobalSaldo = novo.GlobalReceitas - novo.GlobalDespesas


            ' The status compares executed sums as of this row, so in the example row 1 reads
            ' Superavitário (Green) and row 2 reads Deficitário (Red). Only the last row reflects
            ' the whole budget.
            If novo.GlobalReceitas > novo.GlobalDespesas Then
                novo.GlobalObsOrcamento = "Orçamento Superavitário"
                novo.GlobalCorObsOrcamento = "Green"
            ElseIf novo.GlobalReceitas < novo.GlobalDespesas Then
                novo.GlobalObsOrcamento = "Orçamento Deficitário"
                novo.GlobalCorObsOrcamento = "Red"
            Else
                novo.GlobalObsOrcamento = "Orçamento Nulo"
                novo.GlobalCorObsOrcamento = "Black"
            End If

            CodigoMoeda = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda
            Dim PreencherAcasqueIncompleto As String = False
            Dim PreencherAcasqueIncompleto500 As Boolean = False
            ' Every amount is formatted with the currency code from NAVEGANDO.NÓS_MOEDAS and the
            ' value 4. The three Global texts pass True as the second argument, while the others
            ' pass False.
            novo.TotalDespesasTexto = COLOCAR_NO_FORMATO_CLIENTE(novo.TotalDespesas, PreencherAcasqueIncompleto500, CodigoMoeda, 4)
            novo.TotalReceitasTexto = COLOCAR_NO_FORMATO_CLIENTE(novo.Totalreceitas, PreencherAcasqueIncompleto500, CodigoMoeda, 4)
            novo.TotalSaldoGeralTexto = COLOCAR_NO_FORMATO_CLIENTE(novo.TotalSaldoGeral, PreencherAcasqueIncompleto500, CodigoMoeda, 4)
            novo.GlobalReceitasTexto = COLOCAR_NO_FORMATO_CLIENTE(novo.GlobalReceitas, True, CodigoMoeda, 4)
            novo.GlobalDespesasTexto = COLOCAR_NO_FORMATO_CLIENTE(novo.GlobalDespesas, True, CodigoMoeda, 4)
            novo.GlobalSaldoTexto = COLOCAR_NO_FORMATO_CLIENTE(novo.GlobalSaldo, True, CodigoMoeda, 4)
            novo.ValorPrevistoTexto = COLOCAR_NO_FORMATO_CLIENTE(novo.ValorPrevisto, PreencherAcasqueIncompleto500, CodigoMoeda, 4)
            novo.ValorExecutadoTexto = COLOCAR_NO_FORMATO_CLIENTE(novo.ValorExecutado, PreencherAcasqueIncompleto500, CodigoMoeda, 4)
            novo.ValorSaldoTexto = COLOCAR_NO_FORMATO_CLIENTE(novo.ValorSaldo, PreencherAcasqueIncompleto500, CodigoMoeda, 4)

            '@-----------------------------------------------------------------------------------------------------------------------------------------------
            Dim Dia, Mes As String
            ' The signature date uses today's date, not the record date, so it changes with the
            ' day the report is built.
            Dia = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Mes = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Month, 2)
            novo.DataAssinatura = "UÍGE," & " AOS " & Dia & " DE " & BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) & " DE " & Now.Year
            ' Foto and CaminhoLogo1 both point to Logo.png in the company photo folder.
            novo.Foto = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
            novo.CaminhoLogo1 = novo.Foto
            '---------------------------------------------------------------------------------------------------------------------------------------------------
            Dim Designacao As String = NAVEGANDO.NÓS_SOMOS.Designacao & vbNewLine + NAVEGANDO.NÓS_SOMOS.ActividadeDaEmpresa & vbNewLine
            ' The upper-cased header uses the company's Endereco field, while the ENDERECO
            ' property below takes Sede instead.
            Dim Contribuinte As String = NAVEGANDO.NÓS_SOMOS.Endereco & vbNewLine & "NIF: " & NAVEGANDO.NÓS_SOMOS.Contribuinte & vbNewLine
            Dim Outros As String = "Tel: " & NAVEGANDO.NÓS_SOMOS.Telefones & vbNewLine + NAVEGANDO.NÓS_SOMOS.Provincia & "-Angola"
            novo.CabecalhoDoRelatorio = UCase(Designacao & Contribuinte & Outros)

            novo.NIF = NAVEGANDO.NÓS_SOMOS.Contribuinte
            '---------------------------------------------------------------------------------------------
            novo.EMAIL = NAVEGANDO.NÓS_SOMOS.Email
            novo.TELEFONE = NAVEGANDO.NÓS_SOMOS.Telefones
            novo.ENDERECO = NAVEGANDO.NÓS_SOMOS.Sede
            '----------------------------------------------------------------------------------

            novo.NomeDoSenhorUtilizador = EU2.NOME_COMPLETO
            ' User name fields come from EU2, the same for every row.
            novo.USERNAME = EU2.USER_NAME
            Dim CAMPO1, CAMPO2, CAMPO3, CAMPO4 As String
            CAMPO1 = "NIF: " & novo.NIF & vbNewLine
            CAMPO2 = "ENDEREÇO: " & novo.ENDERECO & vbNewLine
            CAMPO3 = "EMAIL: " & novo.EMAIL & vbNewLine
            CAMPO4 = "TELEFONE: " & novo.TELEFONE
            ' DadosDoCabecalho keeps its original case, unlike CabecalhoDoRelatorio.
            novo.DadosDoCabecalho = CAMPO1 & CAMPO2 & CAMPO3 & CAMPO4
            '@------------------------------------------------------------------------------------------------
            novo.NomeDaEmpresa = NAVEGANDO.NÓS_SOMOS.Designacao
            '------------------------------------------------------------------------------------
            novo.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE & "  [MÓDULO - GESTÃO FINANCEIRA]"

            Dim OrcamentoNormal As String
            ' INICIO and GERAL produce the same title; FINAL adds "(EXECUTADO)".
            Dim Etapa_INICIO_ou_FINAL_ou_GERAL As String = UCase(Etapa_INICIO_ou_FINAL_ou_GERAL50)
            OrcamentoNormal = ""
            If Etapa_INICIO_ou_FINAL_ou_GERAL = "INICIO" Then
                OrcamentoNormal = "ORÇAMENTO MENSAL"
            ElseIf Etapa_INICIO_ou_FINAL_ou_GERAL = "FINAL" Then
                OrcamentoNormal = "ORÇAMENTO MENSAL (EXECUTADO)"
            ElseIf Etapa_INICIO_ou_FINAL_ou_GERAL = "GERAL" Then
                OrcamentoNormal = "ORÇAMENTO MENSAL"
            Else
                ' An unrecognised stage shows this message once for every row read, and the title
                ' then starts with " - ".
                MessageBox.Show("Não foi definido um modelo correcto!")
            End If
            ' This must follow the status block, because it overrides the colour that block chose.
            If UsarCor500 = False Then
                novo.GlobalCorObsOrcamento = "Black"
            End If
            ' The month comes from the row's DataRegisto, but the year comes from the current
            ' clock.
            Dim FinalOrcamento As String = OrcamentoNormal & " - " & novo.NomeMes & "/" & Now.Year
            novo.TituloDoRelatorio = UCase(FinalOrcamento)
            Lista.Add(novo)
        Loop
        ' The reader is closed only on the normal path; the Finally closes the connection either
        ' way.
        Resultado.Close()

        Return Lista
        Finally
            Conex.Close()
        End Try
    End Function

End Class
