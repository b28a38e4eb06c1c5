''' <summary>
''' Builds the rows of an attendance summary report through the shared CRIAR function, one
''' PaginaLivroGeralQuarezoR01 for each employee in tb02Funcionarios not marked Excluido. For each
''' employee, CRIAR creates a CalculadoraDeHorasDeTrabalho. Its constructor reads that employee's
''' records from tb02AssinaturaFuncionarios for the date range and totals the expected, worked and
''' extra minutes. CRIAR then splits those totals into hour and minute text and picks a colour.
''' Header, title, logo path, signature date and footer are copied into every row from the shared
''' NAVEGANDO and VARIAVEIS_DE_CONEXAO values. ValidacaoCamposNumericos is used apart from the
''' report: it checks the comma and dot separators in typed number text, while Desmascarar_Numero
''' strips dots and spaces before converting.
''' </summary>
Public Class PaginaLivroGeralQuarezoR01
    '---------------------------------------------------------------------------
    'CABAÇALHO DO RELÁTORIO, ES DEVE SER MAXIMO DE 200 CARACTERES
    Public Property CabecalhoDoRelatorio As String
    '---------------------------------------------------------------------------

    'TITULO DO RELATORIO
    Public Property TituloDoRelatorio As String
    '---------------------------------------------------------------------------

    '---------------------------------------------------------------------------
    'DATA PARA A ASSINATURA
    Public Property DataAssinatura As String
    '---------------------------------------------------------------------------

    '----------------------------------------------------------------------------
    'NOME DO RESPONSAVEL NA ASSINATURA
    Public Property NomeResponsavel As String
    '----------------------------------------------------------------------------

    '----------------------------------------------------------------------------
    'NOME DO USUÁRIO
    Public Property NomeDoUsuario As String
    '----------------------------------------------------------------------------

    '----------------------------------------------------------------------------
    'DESIGNAÇÃO DA EMPRESA
    Public Property DesignacaoDaEmpresa As String
    '----------------------------------------------------------------------------

    '----------------------------------------------------------------------------
    'NOME DO GERENTE DA EMPRESA
    Public Property NomeDoGerente As String
    '----------------------------------------------------------------------------

    '----------------------------------------------------------------------------
    'FOTO DAS DADOS DA EMPRESA 
    Public Property FotoDados As String
    '----------------------------------------------------------------------------

    '----------------------------------------------------------------------------
    'RODAPE DE PULICIDADE PARA O JALNEVAN
    Public Property RodapePublicidadeJALNEVAN As String
    '----------------------------------------------------------------------------
    '----------------------------------------------------------------------------

    'NUMERO DE ORDEM DE LISTAGEM DOS FUNCIONÁRIOS
    Public Property NumeroDeOrdem As String
    '----------------------------------------------------------------------------
    'NOME DO FUNCIONÁRIO ASSOCIADO
    Public Property NomeDoFuncionario As String
    '----------------------------------------------------------------------------

    '----------------------------------------------------------------------------
    'FUNÇÃO QUE O FUNCIONÁRIO DESEMPENHA
    Public Property FuncaoDoFuncionario As String
    '----------------------------------------------------------------------------

    '----------------------------------------------------------------------------
    'Código do Funcionário
    Public Property CodigoFuncionario As String
    '----------------------------------------------------------------------------


    '-----------------------------------------------------------------------
    'PROPRIEDADES DA CLASSE 
    'DATA DO RELATORIO
    Public Property PeriodDoRelatorio As String
    '-----------------------------------------------------------------------
    'TOTAL DE HORAS POR TRABALHAR
    Public Property TotalHorasPorTrabalhar As String
    '-----------------------------------------------------------------------
    'TOTAL DE HORAS QUE TRABALHOU
    Public Property TotalHorasTrabalhadas As String
    '-----------------------------------------------------------------------

    '-----------------------------------------------------------------------
    'TOTAL DE HORAS ADICIONAIS O EXTRAS
    Public Property TotalHorasAdicionais As String
    '-----------------------------------------------------------------------
    'OBSERVAÇÃO 
    Public Property ObservacaoResultado As String
    '-----------------------------------------------------------------------

    '----------------------------------------------------------------------
    'COR DAS HORAS
    Public Property CorDoTempoAdicional As String
    '----------------------------------------------------------------------

    '----------------------------------------------------------------------
    'HORAS DE ENTRADAS PADRÃO 
    Public Property HoraEntradaPadrao As String
    '----------------------------------------------------------------------
    'HORAS DE SAIDA PADRÃO
    Public Property HoraSaidaPadrao As String
    '----------------------------------------------------------------------

    '----------------------------------------------------------------------
    'Total de Dias em que trabalhou
    Public Property TotalDiasDeTrabalho As Integer
    '----------------------------------------------------------------------


    '-----------------------------------------------------------------------
    Public Shared Function CRIAR(Data_Inicio50 As Date, Data_Fim50 As Date) As List(Of PaginaLivroGeralQuarezoR01)
        'Buscar todos os funcionarios que nao foram excluidos

        Dim sessao_Controle_de_acesso = New Data.OleDb.OleDbConnection
        Dim cmd_Get_Sessao = New Data.OleDb.OleDbCommand
        sessao_Controle_de_acesso.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ' The connection is opened before the Try, so the Finally below only runs once Open has
        ' succeeded; each employee's calculator opens its own second connection while this one
        ' still holds an open reader.
        sessao_Controle_de_acesso.Open()
        Try

        'CAMPOS DA TABELA QUE SERÃO REGATADOS NA BASE DE DADOS 
        Dim Campos As String = "CodigoFuncionario, Nome"

        ' Only employees with Excluido = False get a row, and sorting by Nome makes NumeroDeOrdem
        ' follow alphabetical order.
        Dim Restricao As String = " WHERE Excluido = False"
        Dim Ordenacao As String = " ORDER BY Nome ASC"

        Dim Tabela As String = "tb02Funcionarios"

        ' The text becomes "SELECT CodigoFuncionario, Nome FROM tb02Funcionarios WHERE Excluido =
        ' False ORDER BY Nome ASC"; the loop reads columns by position, so reordering Campos
        ' changes which value lands in CodigoFuncionario and NomeDoFuncionario.
        cmd_Get_Sessao.CommandText = "SELECT " & Campos & " FROM " & Tabela & "" & Restricao & "" & Ordenacao & ""

        cmd_Get_Sessao.CommandType = CommandType.Text
        cmd_Get_Sessao.Connection = sessao_Controle_de_acesso

        Dim _Rs_get_Sessao As Data.OleDb.OleDbDataReader = cmd_Get_Sessao.ExecuteReader
        ' An empty employee table leaves this list empty, and CRIAR then returns it with no rows.
        Dim lista_Relatorio As New List(Of PaginaLivroGeralQuarezoR01)
        ' The counter starts at 0 and is raised before each row is built, so the first employee
        ' gets order 1, the second 2, and so on.
        Dim contador_de_linha = 0

        'INICIALIZAR QUAIS SÃO OS VALORES DEFAULT QUE PODEM TODOS PASSAR COMO PARAMETROS VARIANDO OS PERIODOS 
        While _Rs_get_Sessao.Read
            contador_de_linha += 1

            Dim pagina = New PaginaLivroGeralQuarezoR01()
            ' The running count goes to the shared conversion helper with a length argument of 2,
            ' the same call used for every hour and minute field below.
            pagina.NumeroDeOrdem = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(contador_de_linha, 2)
            ' Item(0) and Item(1) are Object values assigned to String properties, which relies on
            ' VB's implicit conversion; a null Nome or code would not convert to text this way.
            pagina.CodigoFuncionario = _Rs_get_Sessao.Item(0)
            pagina.NomeDoFuncionario = _Rs_get_Sessao.Item(1)

            'NO que  vou pegar cada funcionario, eu quero receber 4 valores de horas, 
            'nomeadamente A ENTRADA PADRÃO 
            'A SAIDA PADRÃO 
            Dim calculadora_De_Horas = New CalculadoraDeHorasDeTrabalho(pagina.CodigoFuncionario, Data_Inicio50, Data_Fim50)

            'Valores assim calculados:
            'Horas:= Minutos \ 60
            Dim Horas_Trabalhadas50 As Integer
            ' Fix truncates toward zero, so 135 minutes gives 2 hours, and a negative total such
            ' as -75 gives -1 rather than -2.
            Dim Horas_para_Trabalhar50 As Integer
            Dim Horas_Adicionais50 As Integer
            'valores assim calculados
            'minutos := Minutos Mod 60
            Dim Minutos_trabalhador50 As Integer
            ' VB's Mod keeps the sign of the dividend: 135 Mod 60 is 15, and -75 Mod 60 is -15, so
            ' a negative total splits into a negative hour part and a negative minute part.
            Dim Minutos_para_trabalhar50 As Integer
            Dim Minutos_adicionais50 As Integer
            'Horas Trabalhadas
            Horas_Trabalhadas50 = Fix(calculadora_De_Horas.MinutosTrabalhados / 60)
            'Horas para trabalhar
            Horas_para_Trabalhar50 = Fix(calculadora_De_Horas.MinutosParaTrabalho / 60)
            'Horas Adicionais
            Horas_Adicionais50 = Fix(calculadora_De_Horas.MinutosAdicionais / 60)

            'MINUTOS POR CALCULAR 
            'MINUTOS TRABALHADOS
            Minutos_trabalhador50 = calculadora_De_Horas.MinutosTrabalhados Mod 60
            'MINUTOS PARA TRABALHAR 
            Minutos_para_trabalhar50 = calculadora_De_Horas.MinutosParaTrabalho Mod 60
            'MINUTOS ADICIONAIS
            Minutos_adicionais50 = calculadora_De_Horas.MinutosAdicionais Mod 60

            'DESIGNAÇÃO DE CADA UM DOS VALORES ENVIADOS PARA O RELATORIO
            Dim total_Horas_trabalhadores_String50 As String 'QUANTAS HORAS TRABALHOU
            Dim Horas_para_trabalhar_String50 As String 'HORAS QUE SÃO NECESSARIAS TRABALHAR
            Dim Horas_Adicionais_String50 As String 'AS HORAS ADICIONAIS 
            Dim total_Minutos_trabalhados_String As String
            Dim Minutos_para_trabalhar_String As String
            Dim Minutos_Adicionais_String As String

            ' Each hour and minute part is turned into text separately with length 2, so a total
            ' of 135 minutes yields an hour text built from 2 and a minute text built from 15.
            total_Horas_trabalhadores_String50 = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Horas_Trabalhadas50, 2)
            Horas_para_trabalhar_String50 = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Horas_para_Trabalhar50, 2)
            Horas_Adicionais_String50 = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Horas_Adicionais50, 2)

            total_Minutos_trabalhados_String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Minutos_trabalhador50, 2)
            Minutos_para_trabalhar_String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Minutos_para_trabalhar50, 2)
            Minutos_Adicionais_String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Minutos_adicionais50, 2)

            'POPULAÇÃO DAS TABELA 
            pagina.TotalHorasPorTrabalhar = Horas_para_trabalhar_String50 & "H" & Minutos_para_trabalhar_String
            ' The hour text and minute text are joined around the letter "H" to form the shown
            ' total.
            pagina.TotalHorasTrabalhadas = total_Horas_trabalhadores_String50 & "H" & total_Minutos_trabalhados_String
            pagina.TotalHorasAdicionais = Horas_Adicionais_String50 & "H" & Minutos_Adicionais_String

            'OBSERVAÇÃO 
            pagina.ObservacaoResultado = "Sem obs"
            'SERVE PARA SABER AS HORAS A MAIS O A MENOS 
            Dim Total_de_minutos_a_mais As Integer
            ' Because Fix and Mod share the sign of the total, this rebuilds MinutosAdicionais
            ' exactly: 2*60+15 = 135, and -1*60 + -15 = -75.
            Total_de_minutos_a_mais = Horas_Adicionais50 * 60 + Minutos_adicionais50
            ' Zero extra minutes shows Black, more worked than expected shows Green, and any
            ' shortfall, such as -75, shows Red.
            Select Case Total_de_minutos_a_mais
                Case 0
                    pagina.CorDoTempoAdicional = "Black"
                Case Is > 0
                    pagina.CorDoTempoAdicional = "Green"
                Case Else
                    pagina.CorDoTempoAdicional = "Red"
            End Select
            'DATA A SER APLICADA NO SISTEMA
            If Data_Inicio50 = Data_Fim50 Then
                ' The date goes through VB's Date-to-String conversion with the current culture,
                ' and only the first 10 characters are kept.
                pagina.PeriodDoRelatorio = Left("" & Data_Inicio50, 10)
            Else
                ' Different start and end dates print as "start - end", each trimmed to 10
                ' characters in the same way.
                pagina.PeriodDoRelatorio = Left("" & Data_Inicio50, 10) & " - " & Left("" & Data_Fim50, 10)
            End If
            'CODIGO PARA VER AS HORAS DE ENTRADA PADRÃO 

            Dim Hora_de_Entrada As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.Hora_de_Entrada
            ' These standard entry and exit values are read from NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO,
            ' so every row shows the same schedule; the calculator reads the same four values to
            ' work out the expected minutes per day.
            Dim Minuto_de_Entrada As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.Minuto_de_Entrada
            Dim Hora_de_Saida As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.Hora_de_Saida
            Dim Minuto_de_Saida As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.Minuto_de_Saida

            Dim Hora_de_Entrada_String As String
            Dim Hora_de_Saida_String As String
            Dim Minuto_de_Entrada_String As String
            Dim Minuto_de_Saida_String As String

            ' The four schedule numbers go through the same length-2 conversion as the totals,
            ' then are joined with "H" below.
            Hora_de_Entrada_String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Hora_de_Entrada, 2)
            Hora_de_Saida_String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Hora_de_Saida, 2)
            Minuto_de_Entrada_String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Minuto_de_Entrada, 2)
            Minuto_de_Saida_String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Minuto_de_Saida, 2)
            'ENTRADA
            pagina.HoraEntradaPadrao = Hora_de_Entrada_String & "H" & Minuto_de_Entrada_String
            'SAIDA 
            pagina.HoraSaidaPadrao = Hora_de_Saida_String & "H" & Minuto_de_Saida_String

            'DIAS DE TRABALHO TOTAL 
            pagina.TotalDiasDeTrabalho = calculadora_De_Horas.DiasTotaisDeTrabalho

            'CABEÇALHO COMPOSTO DA EMPRESA 
            Dim Endereco_empresa As String
            Dim Telefone_Provincia_empresa As String

            ' The header text is the address, a line with "NIF: " and the contributor number, a
            ' telephone line, and the province followed by "-Angola", separated by vbNewLine.
            Endereco_empresa = NAVEGANDO.NÓS_SOMOS.Endereco & vbNewLine & "NIF: " & NAVEGANDO.NÓS_SOMOS.Contribuinte & vbNewLine
            Telefone_Provincia_empresa = "Tel: " & NAVEGANDO.NÓS_SOMOS.Telefones & vbNewLine & NAVEGANDO.NÓS_SOMOS.Provincia & "-Angola"

            ' UCase is applied to the whole header after it has been assembled, so the address,
            ' NIF, telephone and province all print in capitals.
            pagina.CabecalhoDoRelatorio = UCase(Endereco_empresa & Telefone_Provincia_empresa)
            pagina.TituloDoRelatorio = UCase("RESUMO DE CONTROLO DE PRESENÇAS")
            ' The logo path is the company photo folder with "/Logo.png" appended.
            pagina.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
            pagina.NomeResponsavel = "----------------------"
            pagina.DesignacaoDaEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
            ' The signature date comes from the current clock, not from the report period; the
            ' month part is whatever Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO returns for
            ' Now.Month, and Now is read separately for each row.
            pagina.DataAssinatura = UCase("Uíge, aos " & Now.Day & " de " & Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) & " de " & Now.Year)
            pagina.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE

            'Adicionar a variavel a lista 
            lista_Relatorio.Add(pagina)

        End While
        ' Returning from inside the Try still runs the Finally, so the connection is closed after
        ' the list is handed back.
        Return lista_Relatorio
        Finally
            'FECHAR A CONEXÃO
            sessao_Controle_de_acesso.Close()
        End Try
    End Function
End Class


''' <summary>
''' All totals are computed in the constructor, so a new instance must be created for each employee
''' and date range; the properties are only read afterwards.
''' </summary>
Public Class CalculadoraDeHorasDeTrabalho
    ''' <summary>
    ''' The expected minutes are the number of records found multiplied by the standard daily
    ''' minutes: for example, 3 records at 570 minutes each give 1710.
    ''' </summary>
    Public Property MinutosParaTrabalho As Integer
    Public Property MinutosTrabalhados As Integer
    ''' <summary>
    ''' Worked minus expected, so the value is negative when the employee worked less than the
    ''' schedule.
    ''' </summary>
    Public Property MinutosAdicionais As Integer

    ''' <summary>
    ''' This counts the rows returned for the range, not distinct dates; two records on one day
    ''' count as two days.
    ''' </summary>
    Public Property DiasTotaisDeTrabalho As Integer
    Public Sub New(ByVal Id_Func50 As String, ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date)
        'variaveis íniciais
        Dim Hora_de_Entrada As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.Hora_de_Entrada
        Dim Minuto_de_Entrada As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.Minuto_de_Entrada
        Dim Hora_de_Saida As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.Hora_de_Saida
        Dim Minuto_de_Saida As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.Minuto_de_Saida
        Dim Minuto_Trabalhado_em_cada_dia As Integer

        ' Argument order is entry hour, exit hour, entry minute, exit minute. For 8:00 to 17:30
        ' this gives 1050 - 480 = 570 minutes per day.
        Minuto_Trabalhado_em_cada_dia = QUANTOS_MINUTOS_TRABALHOU(Hora_de_Entrada, Hora_de_Saida, Minuto_de_Entrada, Minuto_de_Saida)

        'TENTAR buscar todos os dias de trabalho e calcular as horas de trabalhos totais 
        Dim Sessao = New Data.OleDb.OleDbConnection
        Dim cmd_Get_Sessao = New Data.OleDb.OleDbCommand
        Sessao.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Sessao.Open()
        Try

        'AS COlUNAS 
        Dim Campos_1 As String = "A.Assinatura, A.FaltaJustificada, A.HoraEntrada, A.MinutoEntrada,"
        Dim Campos_2 As String = "A.HoraSaida, A.MinutoSaida, A.AssinouNaEntrada, A.AssinouNaSaida"

        Dim Campos As String = Campos_1 & Campos_2
        'AS LINHAS 
        Dim Restricao1 As String
        Dim Restricao2 As String
        Dim Restricao As String
        ' The dates are inserted as text through VB's Date-to-String conversion and parsed back by
        ' CDATE in the query; BETWEEN includes both the start and the end date.
        Restricao1 = " WHERE CDATE(A.DataRegisto) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "')"
        ' The employee code goes in through a positional "?" placeholder rather than being
        ' concatenated into the text.
        Restricao2 = " and A.CodigoFuncionario = ?"
        Restricao = Restricao1 & Restricao2

        'AS ORDENAÇÕES
        Dim Ordenacao As String = " ORDER BY DataRegisto  ASC"
        Dim Tabela As String = "tb02AssinaturaFuncionarios as A"

        cmd_Get_Sessao.CommandText = "SELECT " & Campos & " FROM " & Tabela & "" & Restricao & "" & Ordenacao & ""
        ' OleDb binds parameters by position, not by name, so this single value fills the one "?"
        ' above; a Nothing code is sent as an empty string.
        cmd_Get_Sessao.Parameters.AddWithValue("@CodigoFuncionario", If(Id_Func50, ""))

        cmd_Get_Sessao.CommandType = CommandType.Text
        cmd_Get_Sessao.Connection = Sessao

        Dim _Rs_get_Sessao As Data.OleDb.OleDbDataReader = cmd_Get_Sessao.ExecuteReader
        'PRIMEIRO DECLARAR AS VARIAVEIS
        Dim Total_de_minutos_trabalhados50 As Integer = 0
        Dim Total_de_minutos_para_trabalhar As Integer = 0
        'Variaveis da subroticha
        Dim Contador_de_dias_de_trabalho As Integer = 0
        Dim Hora_de_Entrada_50 As Integer
        Dim Minuto_de_Entrada_50 As Integer
        Dim Hora_de_Saida_50 As Integer
        Dim Minuto_de_Saida_50 As Integer
        Dim Mnuto_Trabalhado As Integer
        ' Each record adds its own worked minutes and one full standard day to the expected total,
        ' whatever the other selected columns hold.
        While _Rs_get_Sessao.Read
            ' The four time values are converted implicitly to Integer, so each record must have
            ' all four columns filled with numbers.
            Hora_de_Entrada_50 = _Rs_get_Sessao.Item(2)
            Minuto_de_Entrada_50 = _Rs_get_Sessao.Item(3)
            Hora_de_Saida_50 = _Rs_get_Sessao.Item(4)
            Minuto_de_Saida_50 = _Rs_get_Sessao.Item(5)
            'CALCULO DE QUANTOS MINUTOS FOI TRABALHADO 
            Mnuto_Trabalhado = QUANTOS_MINUTOS_TRABALHOU(Hora_de_Entrada_50, Hora_de_Saida_50, Minuto_de_Entrada_50, Minuto_de_Saida_50)
            Contador_de_dias_de_trabalho += 1
            Total_de_minutos_trabalhados50 = Total_de_minutos_trabalhados50 + Mnuto_Trabalhado
            Total_de_minutos_para_trabalhar = Total_de_minutos_para_trabalhar + Minuto_Trabalhado_em_cada_dia

        End While

        ' OleDbConnection.Close can be called more than once without raising an exception, so the
        ' Finally call only matters when an exception skips this line.
        Sessao.Close()
        'Minutos a se trabalhar
        MinutosParaTrabalho = Total_de_minutos_para_trabalhar
        'Minutos trabalhados 
        MinutosTrabalhados = Total_de_minutos_trabalhados50

        ' For example, 1650 minutes worked against 1710 expected gives -60, which CRIAR later
        ' shows in Red.
        MinutosAdicionais = MinutosTrabalhados - MinutosParaTrabalho

        ' With no records in the range, all totals and the day count stay 0.
        DiasTotaisDeTrabalho = Contador_de_dias_de_trabalho
        Finally
            Sessao.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Both times are turned into minutes since midnight and subtracted, with no wrap past
    ''' midnight: 22:00 to 06:00 gives 360 - 1320 = -960.
    ''' </summary>
    Public Function QUANTOS_MINUTOS_TRABALHOU(ByVal H_Entrada50 As Integer, ByVal H_Saida50 As Integer, ByVal M_Entrada50 As Integer, ByVal M_Saida50 As Integer) As Integer
        Dim entrada50 = (H_Entrada50 * 60) + M_Entrada50
        Dim saida50 = (H_Saida50 * 60) + M_Saida50
        Return saida50 - entrada50
    End Function

End Class

''' <summary>
''' Checks number text that uses a comma as the decimal separator and dots as thousands separators,
''' and stores the outcome in its properties for the caller to read.
''' </summary>
Public Class ValidacaoCamposNumericos
    Public Property Mensagem As String
    Public Property Usou_Separador_de_milhares As Boolean

    Public Property Esta_correcto As Boolean
    Public Property Usou_Separador_de_Decimal As Boolean
    Public Property Cor_do_texto As Color

    ''' <summary>
    ''' Texto50 must not be Nothing, because Contains is called on it directly.
    ''' </summary>
    Sub New(Texto50 As String)
        'INICIAR 
        Dim String_aprovado As String = "Falha"
        Dim Texto_controlador As String = Texto50
        Dim A_vingula_esta_presente As Boolean

        Dim pontos_estao_presentes As Boolean

        Dim A_primeira_parte_controlador As String = ""
        Dim A_segunda_parte_controlador As String = ""

        Dim Contem_mais_que_uma_vingula As Boolean

        ' A comma marks a decimal part and a dot marks thousands grouping; both flags are taken
        ' from the whole text.
        A_vingula_esta_presente = Texto50.Contains(",")
        pontos_estao_presentes = Texto50.Contains(".")

        If A_vingula_esta_presente = True Then
            'dividir o Texto controlador em duas partes
            Dim ArrayDaCadeia_caracteres() As String = Texto_controlador.Split(",")
            A_primeira_parte_controlador = ArrayDaCadeia_caracteres(0)
            ' Index 1 always exists here, because a text containing a comma splits into at least
            ' two parts.
            A_segunda_parte_controlador = ArrayDaCadeia_caracteres(1)
            If ArrayDaCadeia_caracteres.Length > 2 Then
                Contem_mais_que_uma_vingula = True
            Else
                Contem_mais_que_uma_vingula = False
            End If
        Else
            'Contador sem a parte decimal 
            A_primeira_parte_controlador = Texto50
            A_segunda_parte_controlador = "0"
            Contem_mais_que_uma_vingula = False
        End If
        Usou_Separador_de_Decimal = A_vingula_esta_presente
        'DESMASCARAR OS PONTOS APENAS 
        Dim Texto_desmascarado As String = ""
        'numero total de pontos A MENOS QUE UM 
        If pontos_estao_presentes = True Then
            ' Grouping is checked only on the part before the comma. "1.234.567" splits into "1",
            ' "234" and "567" and passes, while "12.34" has a second group of length 2 and fails.
            Dim Array_da_primeira_parte As String() = A_primeira_parte_controlador.Split(".")
            Dim Numero_sub_Cadeia As Integer = 0
            Dim Numero_Total_Colado_controlador As Integer = 0
            For Each Primeira_parte_dividida As String In Array_da_primeira_parte
                Numero_sub_Cadeia += 1
                'controlador da separação devera ser multiplo de 3 
                If Not Primeira_parte_dividida.Length = 3 Then
                    ' Only the first group may have 1 or 2 characters; any other group that is not
                    ' exactly 3 characters long, including an empty group from a leading or
                    ' doubled dot, counts as one error.
                    If (Numero_sub_Cadeia = 1 And (Primeira_parte_dividida.Length = 1 Or Primeira_parte_dividida.Length = 2)) Then
                        Numero_Total_Colado_controlador = Numero_Total_Colado_controlador + 0
                    Else
                        Numero_Total_Colado_controlador = Numero_Total_Colado_controlador + 1
                    End If

                End If
            Next

            ' Zero badly sized groups means the grouping is accepted and the text stays Black.
            If Numero_Total_Colado_controlador < 1 Then
                Me.Cor_do_texto = Color.Black
                Texto_desmascarado = True
            Else
                Me.Cor_do_texto = Color.Red

                Texto_desmascarado = False
            End If
        Else
            ' Without dots there is no grouping to check, so the text is accepted at this stage;
            ' only separator placement is examined, not whether the characters are digits.
            Me.Cor_do_texto = Color.Black
            Texto_desmascarado = True
        End If

        'Se contem mais do que o necessário
        If Contem_mais_que_uma_vingula = True Then
            ' More than one comma overrides whatever the grouping check decided.
            Texto_desmascarado = False
            ' Mensagem is set only in this case; for every other input it keeps its default of
            ' Nothing.
            Mensagem = "Não deve conter mais de uma vírgula"
            'DESIGNAR A COR 
            Me.Cor_do_texto = Color.Red
        End If
        Me.Usou_Separador_de_Decimal = A_vingula_esta_presente
        Me.Usou_Separador_de_milhares = pontos_estao_presentes
        Me.Cor_do_texto = Cor_do_texto
        ' Texto_desmascarado holds the text form of True or False, and the implicit conversion
        ' turns it back into a Boolean here.
        Me.Esta_correcto = Texto_desmascarado
        Me.Mensagem = Mensagem
    End Sub

    'metodos auxiliares
    'tais como validar a entrada de horas //
    Public Shared Function Desmascarar_Numero(Numero_Em_String50 As String) As Double
        ' Removes every dot and space, then converts what remains to Double when it is assigned to
        ' the function result.
        Dim String_desovado As String

        Dim Numero_desovado As String

        String_desovado = Numero_Em_String50
        ' For example, "1.234.567" becomes "1234567" and then 1234567.
        Numero_desovado = String_desovado.Replace(".", "").Replace(" ", "")

        ' The String-to-Double conversion follows the current culture, so how a remaining comma is
        ' read depends on it; text that is not a number raises an InvalidCastException.
        Desmascarar_Numero = Numero_desovado
    End Function
End Class
