' Builds the rows of a monthly attendance report for one employee. CRIAR selects that employee's
' signature records for a given month and year, joined with the employee's name, and turns each
' record into one PaginaDoLivroRELATORIO02 whose properties hold print-ready text. Per-row values
' come from the record: times, minute totals and the signature type with its colour. The header,
' title, logo path and signing line come from a Lanrobex.Parametros object and the current date,
' so every row repeats the same report-wide values. Rows follow DataRegisto order and are numbered
' from 1.
Imports System.Data.OleDb
Imports Torvalor.Soldevan
Imports Torvalor.Numeros
Imports Torvalor.Datas
Public Class PaginaDoLivroRELATORIO02

    Public Property CodigoFuncionario As String

    Public Property NomeDoFuncionario As String
    Public Property NomedaFuncao As String

    Public Property DataDaPagina As String

    Public Property DesignacaoDaAssinatura As String

    Public Property CorDaAssinatura As String

    Public Property Comentario As String
    Public Property NumeroOrdem As String

    Public Property HoraDeEntrada As String
    Public Property HoraDeSaida As String

    ''' <summary>
    ''' Minute counts; each matching ...Texto property holds the same number followed by " Min".
    ''' </summary>
    Public Property TempoTrabalhado As Integer
    Public Property TempoTrabalhadoTexto As String
    Public Property TempoDeDesconto As Integer
    Public Property TempoDeDescontoTexto As String
    Public Property TempoHoraExtra As Integer
    Public Property TempoHoraExtraTexto As String

    Public Property CabecalhoDoRelatorio As String

    Public Property TituloDoRelatorio As String
    Public Property DataAssinatura As String
    Public Property NomeResponsavel As String

    Public Property NomeDoUsuario As String

    Public Property DesignacaoDaEmpresa As String

    Public Property NomeDoGerente As String

    Public Property FotoDados As String

    Public Property RodapePublicidadeJALNEVAN As String
    ''' <summary>
    ''' Only the employee code is sent as a parameter; the month and year are Integers written into
    ''' the SQL text. Returns an empty list when no record matches.
    ''' </summary>
    Public Shared Function CRIAR(ByVal Id_Func50 As String, ByVal Mes50 As Integer, ByVal Ano50 As Integer) As List(Of PaginaDoLivroRELATORIO02)


        Dim Conexao_1 As New OleDb.OleDbConnection
        Dim Comando_1 As New OleDb.OleDbCommand

        Conexao_1.ConnectionString = String_de_Conexao

        Conexao_1.Open()


        ' The Campos strings are joined in order into the SELECT list, and the reader below reads
        ' by ordinal, so this order fixes each index. A.CodigoPaginaLivro is 0,
        ' A.MinutosTrabalhados is 13, A.MinutosExtraAutomatico is 21, A.MinutosExtramanual is 22
        ' and F.Nome comes last at 23.
        Dim Campos_00_Assinatura, Campos_20_Funcionario, Campos_40_Justificacao, Campos_60_Ponto, Campos_80_Tempo_Trabalhado, Campos_100_Tempo_de_Desconto, Campos_120_Tempo_de_Horas_Extras As String
        Campos_00_Assinatura = "A.CodigoPaginaLivro, A.CodigoFuncionario, A.Assinatura, A.DataRegisto, A.Username, A.FaltaJustificada,"

        Campos_40_Justificacao = "A.ComentarioJustificacao, A.HoraEntrada, A.MinutoEntrada, A.HoraSaida,"
        Campos_60_Ponto = "A.MinutoSaida, A.AssinouNaEntrada, A.AssinouNaSaida,"
        Campos_80_Tempo_Trabalhado = "A.MinutosTrabalhados, A.MinutosDeTrabalhoPadrao,"

        Campos_100_Tempo_de_Desconto = "A.MinutosDePreTarazo, A.MinutosDePosAtrazo, A.MinutosDeAtrazoTotal, A.MinutosIntervaloTotal,"

        Campos_120_Tempo_de_Horas_Extras = "A.MinutosintervaloDescontavel, A.MinutosIntervaloNaoDescontavel, A.MinutosExtraAutomatico,"
        Dim Campos_140_Horas_Extra_Manual As String = "A.MinutosExtramanual,"

        Dim Campos_180_Variaveis_de_Sistema As String = ""

        Campos_20_Funcionario = "F.Nome"
        Dim Campos As String = Campos_00_Assinatura & Campos_40_Justificacao & Campos_60_Ponto & Campos_80_Tempo_Trabalhado & Campos_100_Tempo_de_Desconto & Campos_120_Tempo_de_Horas_Extras & Campos_140_Horas_Extra_Manual & Campos_180_Variaveis_de_Sistema & Campos_20_Funcionario


        Dim Condicao_Filtro1, Condicao_Funcionario, Condicao_Mes_Ano As String


        ' Pairs each record with its row in tb02Funcionarios, so records with no matching employee
        ' are left out. The single "?" is bound to Id_Func50 further down.
        Condicao_Funcionario = " WHERE A.CodigoFuncionario = F.CodigoFuncionario and A.CodigoFuncionario = ?"

        ' Mes50 = 3 adds " and MONTH(DataRegisto) = 3", followed by the same kind of test on the
        ' year.
        Condicao_Mes_Ano = " and MONTH(DataRegisto) = " & Mes50 & " and YEAR(DataRegisto) = " & Ano50 & ""
        Condicao_Filtro1 = Condicao_Funcionario & Condicao_Mes_Ano

        Dim Ordem As String = " ORDER BY DataRegisto  ASC"
        Dim Tabelas As String = "tb02AssinaturaFuncionarios as A, tb02Funcionarios as F"


        Dim comando_Salaria As String
        comando_Salaria = "SELECT " & Campos & " FROM " & Tabelas & "" & Condicao_Filtro1 & "" & Ordem & ""
        Comando_1.CommandText = comando_Salaria
        Comando_1.CommandType = CommandType.Text
        Comando_1.Connection = Conexao_1
        Comando_1.Parameters.AddWithValue("?", Id_Func50 & "")

        Dim Leitor_1 As OleDbDataReader = Comando_1.ExecuteReader

        Dim Lista_de_2_StringEDataStrings As New List(Of PaginaDoLivroRELATORIO02)

        Dim NumeroOrdem As Integer = 0
        Try
        While Leitor_1.Read

            NumeroOrdem += 1
            Dim Ponto As New PaginaDoLivroRELATORIO02
            ' Position of the record in DataRegisto order, counting from 1 and formatted to length
            ' 2.
            Ponto.NumeroOrdem = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NumeroOrdem, 2)


            ' Columns are converted implicitly into String, Boolean and Integer variables, so a
            ' null in any column read here raises an exception for the whole call.
            Ponto.CodigoFuncionario = Leitor_1(1)

            Ponto.DesignacaoDaAssinatura = Leitor_1(2)
            Ponto.DataDaPagina = Leitor_1(3)
            Dim Username As String = Leitor_1(4)

            Dim AssinouNaEntrada, AssinouNaSaida, FaltaJustificada As Boolean
            Dim ComentarioJustificacao As String



            FaltaJustificada = Leitor_1(5)
            ComentarioJustificacao = Leitor_1(6)
            Dim HoraEntradaDoPonto As Integer = Leitor_1(7)
            Dim MinutoEntradaDoPonto As Integer = Leitor_1(8)
            Dim HoraSaidaDoPonto As Integer = Leitor_1(9)
            Dim MinutoSaidaDoPonto As Integer = Leitor_1(10)

            AssinouNaEntrada = Leitor_1(11)
            AssinouNaSaida = Leitor_1(12)

            Ponto.TempoTrabalhado = Leitor_1(13)  'tempo trabalhado

            Dim MinutosAtrazo, MinutosIntervaloDaFuncao As Integer
            ' Column indexes rule over variable names here. Index 14 is A.MinutosDeTrabalhoPadrao
            ' and 15 is A.MinutosDePreTarazo, and each later variable likewise takes the column
            ' listed at its index.
            MinutosIntervaloDaFuncao = Leitor_1(14)
            Dim MinutosTrabalhoPadrao As Integer = Leitor_1(15)

            MinutosAtrazo = Leitor_1(16)

            Dim MinutosIntervaloNaoDescontavel, MinutosIntervaloDescontavel As Integer


            MinutosIntervaloDescontavel = Leitor_1(17)
            MinutosIntervaloNaoDescontavel = Leitor_1(18)
            Dim MinutosExtraAutomatico As Integer = Leitor_1(19)
            Dim MinutosExtramanual As Integer = Leitor_1(20)
            Dim MinutosDePreTarazo As Integer = Leitor_1(21)
            Dim MinutosDePosAtrazo As Integer = Leitor_1(22)

            ' Indexes 21 and 22 are A.MinutosExtraAutomatico and A.MinutosExtramanual. For
            ' example, 30 + 15 gives 45, shown as "45 Min".
            Ponto.TempoHoraExtra = MinutosDePreTarazo + MinutosDePosAtrazo 'tempo de Horas extras

            ' Indexes 17 and 19 are A.MinutosDeAtrazoTotal and A.MinutosintervaloDescontavel;
            ' their sum is the discount shown for the row.
            Ponto.TempoDeDesconto = MinutosIntervaloDescontavel + MinutosExtraAutomatico  'tempo de Descontos

            Dim NomeDoFuncionario As String = Leitor_1(23)

            Dim HoraEntrada, MinutoEntrada, HoraSaida, MinutoSaida As String

            HoraEntrada = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(HoraEntradaDoPonto, 2)
            HoraSaida = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(HoraSaidaDoPonto, 2)
            MinutoEntrada = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(MinutoEntradaDoPonto, 2)
            MinutoSaida = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(MinutoSaidaDoPonto, 2)

            Ponto.TempoTrabalhadoTexto = Ponto.TempoTrabalhado & " Min"
            Ponto.TempoDeDescontoTexto = Ponto.TempoDeDesconto & " Min"
            Ponto.TempoHoraExtraTexto = Ponto.TempoHoraExtra & " Min"

            ' Hour and minute are joined with "H", each formatted to length 2.
            Ponto.HoraDeEntrada = HoraEntrada & "H" & MinutoEntrada
            Ponto.HoraDeSaida = HoraSaida & "H" & MinutoSaida

            Ponto.CorDaAssinatura = "Green"

            ' UCase makes the match case-insensitive: "presente" gives Green, "Faltoso" gives Red
            ' and any other text gives Black.
            If UCase(Ponto.DesignacaoDaAssinatura) = "PRESENTE" Then
                Ponto.CorDaAssinatura = "Green"
            ElseIf UCase(Ponto.DesignacaoDaAssinatura) = "FALTOSO" Then
                Ponto.CorDaAssinatura = "Red"
            Else
                Ponto.CorDaAssinatura = "Black"
            End If
            ' Built again for every record from dalbenia.String_de_Conexao; its values fill only
            ' the fields that are the same on every row.
            Dim Param1 As New Lanrobex.Parametros(dalbenia.String_de_Conexao)

            Ponto.NomeDoFuncionario = NomeDoFuncionario

            Dim EndAndNif As String = Param1.Endereco & vbNewLine & "NIF: " & Param1.Contribuinte & vbNewLine
            Dim Provincia_Pais As String = "Tel: " & Param1.Telefones & vbNewLine & Param1.Provincia & "-Angola"
            Ponto.CabecalhoDoRelatorio = UCase(EndAndNif & Provincia_Pais)
            ' The title names the requested month, while DataAssinatura below uses Now, so the
            ' signing line carries the date the report is generated.
            Ponto.TituloDoRelatorio = UCase("CONTROLO MENSAL DE PRESENÇAS - " & BUSCAR_NOME_APARTIR_DO_NUMERO(Mes50) & " DE " & Ano50)

            Ponto.FotoDados = Pasta_de_fotos & "/Logo.png"
            Ponto.NomeResponsavel = "----------------------"

            Ponto.DesignacaoDaEmpresa = UCase(Param1.Designacao)

            Ponto.DataAssinatura = UCase(Param1.City & ", aos " & Now.Day & " de " & BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) & " de " & Now.Year)
            Ponto.RodapePublicidadeJALNEVAN = ""

            Lista_de_2_StringEDataStrings.Add(Ponto)
        End While
        Finally
            ' Runs even when a conversion throws partway through the rows, so the reader and
            ' connection are closed before the exception leaves CRIAR and the partly built list is
            ' dropped.
            Leitor_1.Close()
            Conexao_1.Close()
        End Try

        Return Lista_de_2_StringEDataStrings


    End Function
End Class
