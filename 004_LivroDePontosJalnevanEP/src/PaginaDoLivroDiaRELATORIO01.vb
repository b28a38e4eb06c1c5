' Builds the rows of a daily individual working-time report. Each row is one interval an employee
' recorded on a given day, and each row also carries the day's totals and the header texts.
' CRIAR_LISTA first loads the employee's signed-book totals for the page and derives the minutes
' to discount from them. It then queries the intervals table through OleDb and turns each row into
' a filled object. Per-interval fields come from the row itself, while totals, company header,
' logo path and signing date are recomputed the same way for every row, so any row can feed
' page-level parts of the report.
Imports Lanrobex
Imports Torvalor
Imports System.Data.OleDb
''' <summary>
''' Flat data holder for one report line, with minutes held as Integer and, where CRIAR_LISTA sets
''' them, a matching text property and a colour name such as "Red", "Green" or "Black" for display.
''' </summary>
Public Class PaginaDoLivroDiaRELATORIO01
    Public Property NomeDoFuncionario As String
    Public Property FuncaoDoFuncionario As String
    Public Property CodigoFuncionario As String
    Public Property DataPagina As String
    Public Property Comentario As String
    Public Property NumeroOrdem As String
    Public Property CorDoResultadoFinal As String
    Public Property HoraInicioDoIntervalo As String
    Public Property HoraFimDoIntervalo As String
    Public Property DuracaoMinima As Integer
    Public Property DuracaoFeitaTexto As String
    Public Property DuracaoFeita As Integer
    Public Property DuracaoMaxima As Integer
    Public Property NomeCategoria As String
    Public Property DescricaoInicial As String
    Public Property DescricaoFinal As String
    Public Property DescricaoGeral As String
    Public Property ValorDesconto As Double
    Public Property ValorDescontotexto As String
    Public Property DuracaoPadrao As Integer
    Public Property DuracaoPadraoTexto As String
    Public Property CabecalhoDoRelatorio As String
    Public Property TituloDoRelatorio As String
    Public Property DataAssinatura As String
    Public Property NomeResponsavel As String
    Public Property NomeDoUsuario As String
    Public Property DesignacaoDaEmpresa As String
    Public Property NomeDoGerente As String
    Public Property FotoDados As String
    Public Property RodapePublicidadeJALNEVAN As String
    Public Property GlobalTempoPadrao As String
    Public Property GlobalTrabalhado As String
    Public Property GlobalCorDoTempoPoupado As String
    Public Property GlobalDataHoraEntrada As DateTime
    Public Property GlobalDataHoraEntradaTexto As String
    Public Property GlobalDataHoraSaida As DateTime
    Public Property GlobalDataHoraSaidaTexto As String
    Public Property GlobalTempoPermanencia As Integer
    Public Property GlobalIntervalosDescontados As Integer
    Public Property GlobalTempoDeAtrazo As Integer
    Public Property GlobalTempoDescontoTotal As Integer
    Public Property TempoDeExcessoNoIntervalo As Integer
    Public Property TempoDeExcessoNoIntervaloTexto As String
    Public Property CorDoTempoDeExcessoNoIntervalo As String
    Public Property GlobaltempoExtra As String
    Public Property GlobalTempoParaDesconto As String
    Public Property GlobalTempoParaDescontoTexto As String
    Public Property GlobalCorTempoParaDesconto As String

    ''' <summary>
    ''' Returns one item per row of tb02IntervalosDoFuncionario for the employee whose registration
    ''' date matches Data50, in ascending DataRegisto order, or an empty list when nothing matches.
    ''' PaginaLivro50 is used only to fetch the signed-book totals, not to filter intervals.
    ''' </summary>
    Public Shared Function CRIAR_LISTA(ByVal Id_Funcionario50 As String, ByVal Data50 As DateTime, ByVal PaginaLivro50 As String) As List(Of PaginaDoLivroDiaRELATORIO01)

        Dim TipoDeCalculoSalarial As String = dalbenia.TipoDeCalculoSalarial

        Dim CommandText1 As String
        Dim CommandText2 As String
        Dim CommandText3 As String
        Dim CommandText4 As String
        Dim CommandText5 As String
        Dim CommandText As String


        Dim Funcionario01 As Lanrobex.Funcionario
        Dim AssinaturaDoLivroDePontos As Lanrobex.AssinaturaDoLivroDePontos = New Lanrobex.AssinaturaDoLivroDePontos(String_de_Conexao)
        Dim FuncionarioAssinante As Lanrobex.FuncionarioAssinante = New Lanrobex.FuncionarioAssinante(String_de_Conexao)
        Dim DuracaoMinima01 As Integer
        Dim DuracaoMaxima01 As Integer
        Dim DuracaoMinimaa As Integer

        ' The signature record fetched here supplies every day-level total used below, so all rows
        ' share the same Global values.
        FuncionarioAssinante = AssinaturaDoLivroDePontos.BUSCAR_ASSINATURA_DE_UM_FUNCIONARIO(PaginaLivro50, Id_Funcionario50)

        ' By default the discount is late minutes plus discountable interval minutes, so 10 late
        ' and 5 in intervals give 15.
        DuracaoMaxima01 = FuncionarioAssinante.MinutosDeAtrazoTotalESTATICO
        DuracaoMinima01 = FuncionarioAssinante.MinutosintervaloDescontavelESTATICO

        DuracaoMinimaa = DuracaoMaxima01 + DuracaoMinima01

        Dim Conexao_1 As OleDbConnection
        Dim Comando_5_do_Jalnevan As OleDbCommand

        ' Under hours-worked pay the discount is replaced by the shortfall against the daily
        ' standard: 480 standard and 450 worked give 30, while 500 worked gives -20, which is
        ' later shown as 0. Any other calculation type keeps the sum.
        If TipoDeCalculoSalarial = "Horas Trabalhadas" Then

            DuracaoMinimaa = (FuncionarioAssinante.MinutosPadraoPorDia) - (FuncionarioAssinante.MinutosTrbalhados)

        End If


        Conexao_1 = New OleDbConnection
        Comando_5_do_Jalnevan = New OleDbCommand

        Conexao_1.ConnectionString = String_de_Conexao
        Conexao_1.Open()

        CommandText1 = "I.CodigoCategoriaIntervalo, I.CodigoFuncionario, I.CodigoIntervaloDoFuncionario, I.DataRegisto,"
        CommandText2 = "I.DataHoraInicio, I.DataHoraFim, I.TempoDecorrido, I.TempoMinimo,"
        CommandText3 = "I.TempoMaximo, I.AbriuIntervalo, I.FechouIntervalo, I.EhDescontavel,"
        CommandText4 = "I.DescricaoInicial, I.DescricaoFinal, I.Excluido, I.CodigoPaginaLivro"
        ' The column list is fixed here. CommandText1 to CommandText4 are reused below for other
        ' pieces, which leaves the list intact only because their values were already copied into
        ' CommandText5.
        CommandText5 = CommandText1 + CommandText2 + CommandText3 + CommandText4


        CommandText2 = " WHERE I.CodigoFuncionario = ?"
        ' Data50 is turned into text with CStr, so the compared value follows the current
        ' culture's date format, and Access compares it with CDATE of the stored registration
        ' date.
        CommandText3 = " and CDATE(I.DataRegisto) = '" + CStr(Data50) + "'"
        CommandText1 = CommandText2 + CommandText3

        CommandText3 = " ORDER BY I.DataRegisto  ASC"
        CommandText4 = "tb02IntervalosDoFuncionario as I"

        ' The pieces are joined with no separators of their own, so the leading spaces in the
        ' WHERE, AND and ORDER BY fragments are what keep the SQL valid.
        CommandText = "SELECT " + CommandText5 + " FROM " + CommandText4 + "" + CommandText1 + "" + CommandText3 + ""

        Comando_5_do_Jalnevan.CommandText = CommandText
        Comando_5_do_Jalnevan.CommandType = CommandType.Text
        ' OleDb binds parameters by position, so this value fills the single "?" whatever its
        ' name. A Nothing id is sent as an empty string.
        Comando_5_do_Jalnevan.Parameters.AddWithValue("@CodigoFuncionario", If(Id_Funcionario50, ""))

        Comando_5_do_Jalnevan.Connection = Conexao_1

        Dim Leitor05_Comando_5_do_Jalnevan As OleDbDataReader = Nothing
        Try
        Leitor05_Comando_5_do_Jalnevan = Comando_5_do_Jalnevan.ExecuteReader

        Dim Lista_de_Paginas_dos_dias As New List(Of PaginaDoLivroDiaRELATORIO01)

        Dim PaginaDoLivroRELATORIO01 As PaginaDoLivroDiaRELATORIO01

        ' The counter starts at 0 and is incremented before use, so the first row gets order
        ' number 1.
        Dim NumeroDoRegistoNalista As Integer = 0


        While Leitor05_Comando_5_do_Jalnevan.Read

            NumeroDoRegistoNalista += 1
            PaginaDoLivroRELATORIO01 = New PaginaDoLivroDiaRELATORIO01

            PaginaDoLivroRELATORIO01.NumeroOrdem = Numeros.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NumeroDoRegistoNalista, 2)


            Dim CodigoCategoriaIntervalo1 As String
            Dim CodigoFuncionario1 As String
            Dim CodigoIntervaloDoFuncionario1 As String

            Dim HoraInicial00 As DateTime

            Dim HoraFinal00 As DateTime

            Dim d00 As String

            Dim a00 As Boolean
            Dim b00 As Boolean

            Dim c00 As Boolean
            Dim d01 As Boolean


            Dim HoraInicialR As String
            Dim MinutoInicialR As String

            Dim HoraFinalR As String
            Dim MinutoFinalR As String

            ' Columns are read by position, so these indexes must follow the order of the SELECT
            ' list above. A DBNull in any of them makes the conversion throw.
            CodigoCategoriaIntervalo1 = CStr(Leitor05_Comando_5_do_Jalnevan.Item(0))
            CodigoFuncionario1 = CStr(Leitor05_Comando_5_do_Jalnevan.Item(1))
            CodigoIntervaloDoFuncionario1 = CStr(Leitor05_Comando_5_do_Jalnevan.Item(2))
            PaginaDoLivroRELATORIO01.DataPagina = CStr(Leitor05_Comando_5_do_Jalnevan.Item(3))

            HoraInicial00 = CDate(Leitor05_Comando_5_do_Jalnevan.Item(4))
            HoraFinal00 = CDate(Leitor05_Comando_5_do_Jalnevan.Item(5))

            PaginaDoLivroRELATORIO01.DuracaoFeita = CInt(Leitor05_Comando_5_do_Jalnevan.Item(6))
            PaginaDoLivroRELATORIO01.DuracaoMinima = CInt(Leitor05_Comando_5_do_Jalnevan.Item(7))
            PaginaDoLivroRELATORIO01.DuracaoMaxima = CInt(Leitor05_Comando_5_do_Jalnevan.Item(8))

            a00 = CBool(Leitor05_Comando_5_do_Jalnevan.Item(9))
            d01 = CBool(Leitor05_Comando_5_do_Jalnevan.Item(10))
            b00 = CBool(Leitor05_Comando_5_do_Jalnevan.Item(11))
            PaginaDoLivroRELATORIO01.DescricaoInicial = CStr(Leitor05_Comando_5_do_Jalnevan.Item(12))
            PaginaDoLivroRELATORIO01.DescricaoFinal = CStr(Leitor05_Comando_5_do_Jalnevan.Item(13))
            c00 = CBool(Leitor05_Comando_5_do_Jalnevan.Item(14))
            d00 = CStr(Leitor05_Comando_5_do_Jalnevan.Item(15))


            ' This name is overwritten further down by the one from the Funcionario lookup.
            PaginaDoLivroRELATORIO01.NomeDoFuncionario = FuncionarioAssinante.NomeDoFuncionario
            PaginaDoLivroRELATORIO01.DescricaoGeral = PaginaDoLivroRELATORIO01.DescricaoInicial

            ' Excess is minutes taken beyond the interval's maximum. Taking 20 against 15 gives
            ' "+5 Mn" in red, and 10 against 15 gives "-5 Mn" in green, because the negative
            ' number already carries its minus sign.
            PaginaDoLivroRELATORIO01.TempoDeExcessoNoIntervalo = PaginaDoLivroRELATORIO01.DuracaoFeita - PaginaDoLivroRELATORIO01.DuracaoMaxima

            If (PaginaDoLivroRELATORIO01.TempoDeExcessoNoIntervalo > 0) Then

                PaginaDoLivroRELATORIO01.TempoDeExcessoNoIntervaloTexto = "+" + PaginaDoLivroRELATORIO01.TempoDeExcessoNoIntervalo.ToString + " Mn"
                PaginaDoLivroRELATORIO01.CorDoTempoDeExcessoNoIntervalo = "Red"

            ElseIf (PaginaDoLivroRELATORIO01.TempoDeExcessoNoIntervalo < 0) Then

                PaginaDoLivroRELATORIO01.TempoDeExcessoNoIntervaloTexto = "" + PaginaDoLivroRELATORIO01.TempoDeExcessoNoIntervalo.ToString + " Mn"
                PaginaDoLivroRELATORIO01.CorDoTempoDeExcessoNoIntervalo = "Green"

            Else


                PaginaDoLivroRELATORIO01.TempoDeExcessoNoIntervaloTexto = "" + PaginaDoLivroRELATORIO01.TempoDeExcessoNoIntervalo.ToString + " Mn"
                PaginaDoLivroRELATORIO01.CorDoTempoDeExcessoNoIntervalo = "Black"

            End If

            ' The employee lookup repeats for every row with the same Id_Funcionario50, and its
            ' Nome and CATEGORIA take priority over the signature record's name.
            Funcionario01 = New Funcionario(String_de_Conexao)

            Dim FuncionarioAssinate As Lanrobex.Funcionario = New Lanrobex.Funcionario(String_de_Conexao)

            FuncionarioAssinate = Funcionario01.Busca_um_Funcionario_por_Codigo1(Id_Funcionario50, False, dalbenia.TipoDeCalculoSalarial)

            Dim TempoParaDesconto As Integer

            Dim MinutosPadraoPorDia As Integer
            Dim MinutosTrbalhados As Integer
            Dim MinutosDisperdicados As Integer

            Dim TempoTrabalhadoGrande As Integer
            Dim TempoDesperdiciadoGrande As Integer

            MinutosPadraoPorDia = FuncionarioAssinante.MinutosPadraoPorDia
            MinutosTrbalhados = FuncionarioAssinante.MinutosTrbalhados
            MinutosDisperdicados = FuncionarioAssinante.MinutosDisperdicados

            TempoTrabalhadoGrande = FuncionarioAssinante.MinutosTrbalhados
            TempoDesperdiciadoGrande = FuncionarioAssinante.MinutosDisperdicados


            ' Worked minus standard: 450 worked against 480 standard gives -30, which becomes the
            ' GlobaltempoExtra text and turns its colour red.
            TempoParaDesconto = TempoTrabalhadoGrande - MinutosPadraoPorDia

            PaginaDoLivroRELATORIO01.NomeDoFuncionario = FuncionarioAssinate.Nome
            PaginaDoLivroRELATORIO01.NomeCategoria = FuncionarioAssinate.CATEGORIA

            HoraInicialR = Numeros.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(HoraInicial00.Hour, 2)
            MinutoInicialR = Numeros.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(HoraInicial00.Minute, 2)

            HoraFinalR = Numeros.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(HoraFinal00.Hour, 2)
            MinutoFinalR = Numeros.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(HoraFinal00.Minute, 2)

            ' Hour and minute parts are each passed through Numeros with length 2 and joined by
            ' "H" to form the displayed start and end times.
            PaginaDoLivroRELATORIO01.HoraInicioDoIntervalo = HoraInicialR + "H" + MinutoInicialR
            PaginaDoLivroRELATORIO01.HoraFimDoIntervalo = HoraFinalR + "H" + MinutoFinalR

            ' The standard-duration column shows the interval's maximum, not a separate value.
            PaginaDoLivroRELATORIO01.DuracaoPadrao = PaginaDoLivroRELATORIO01.DuracaoMaxima
            PaginaDoLivroRELATORIO01.DuracaoPadraoTexto = PaginaDoLivroRELATORIO01.DuracaoPadrao.ToString + " Min"
            PaginaDoLivroRELATORIO01.DuracaoFeitaTexto = PaginaDoLivroRELATORIO01.DuracaoFeita.ToString + " Min"

            ' When start and end times are identical, the end time and the done duration are shown
            ' as "--:--", overriding the texts set just above.
            If (HoraInicial00 = HoraFinal00) Then

                PaginaDoLivroRELATORIO01.HoraFimDoIntervalo = "--:--"
                PaginaDoLivroRELATORIO01.DuracaoFeitaTexto = "--:--"

            End If

            Dim String01_MinutosPadraoPorDia As String

            Dim String01_MinutosTrbalhados As String
            Dim String01_MinutosDisperdicados As String

            String01_MinutosPadraoPorDia = Numeros.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(MinutosPadraoPorDia, 2)
            String01_MinutosTrbalhados = Numeros.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(TempoTrabalhadoGrande, 2)
            String01_MinutosDisperdicados = Numeros.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(TempoParaDesconto, 2)

            PaginaDoLivroRELATORIO01.GlobalTempoPadrao = String01_MinutosPadraoPorDia + " Minutos"

            PaginaDoLivroRELATORIO01.GlobalTrabalhado = String01_MinutosTrbalhados + " Minutos"

            PaginaDoLivroRELATORIO01.GlobaltempoExtra = String01_MinutosDisperdicados + " Minutos"


            ' Zero counts as green; only a negative balance is red.
            If TempoParaDesconto < 0 Then
                PaginaDoLivroRELATORIO01.GlobalCorDoTempoPoupado = "Red"
            Else
                PaginaDoLivroRELATORIO01.GlobalCorDoTempoPoupado = "Green"
            End If

            ' A positive discount is shown in red. Zero or a negative value, such as the -20 of
            ' the hours-worked case, is clamped to "0 Minutos" in green, while
            ' GlobalTempoDescontoTotal below keeps the raw value.
            If (DuracaoMinimaa > 0) Then

                PaginaDoLivroRELATORIO01.GlobalTempoParaDesconto = CStr(DuracaoMinimaa)
                PaginaDoLivroRELATORIO01.GlobalTempoParaDescontoTexto = PaginaDoLivroRELATORIO01.GlobalTempoParaDesconto + " Minutos"
                PaginaDoLivroRELATORIO01.GlobalCorTempoParaDesconto = "Red"

            Else

                PaginaDoLivroRELATORIO01.GlobalTempoParaDesconto = CStr(0)
                PaginaDoLivroRELATORIO01.GlobalTempoParaDescontoTexto = PaginaDoLivroRELATORIO01.GlobalTempoParaDesconto + " Minutos"
                PaginaDoLivroRELATORIO01.GlobalCorTempoParaDesconto = "Green"

            End If


            ' The discount value is formatted through Converter with currency code "AOA" and
            ' argument 4.
            PaginaDoLivroRELATORIO01.ValorDescontotexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(PaginaDoLivroRELATORIO01.ValorDesconto, False, "AOA", 4)

            PaginaDoLivroRELATORIO01.GlobalDataHoraEntrada = FuncionarioAssinante.DataHoraEntrada
            PaginaDoLivroRELATORIO01.GlobalDataHoraSaida = FuncionarioAssinante.DataHoraSaida

            PaginaDoLivroRELATORIO01.GlobalDataHoraEntradaTexto = FuncionarioAssinante.TempoCompletoEntradaTEXTO
            PaginaDoLivroRELATORIO01.GlobalDataHoraSaidaTexto = FuncionarioAssinante.TempoCompletoSaidaTEXTO

            ' These totals are copied straight from the signature record, so they do not depend on
            ' the current interval row.
            PaginaDoLivroRELATORIO01.GlobalTempoPermanencia = FuncionarioAssinante.MinutosPermanenciaESTATICO
            PaginaDoLivroRELATORIO01.GlobalIntervalosDescontados = FuncionarioAssinante.MinutosintervaloDescontavelESTATICO
            PaginaDoLivroRELATORIO01.GlobalTempoDeAtrazo = FuncionarioAssinante.MinutosDeAtrazoTotalESTATICO
            PaginaDoLivroRELATORIO01.GlobalTempoDescontoTotal = DuracaoMinimaa

            Dim Parametros01 As New Parametros(dalbenia.String_de_Conexao)

            Dim Pasta01 As String
            Dim Provicia01 As String


            ' The header is the address, tax number, phones and province, each on its own line and
            ' upper-cased together.
            Pasta01 = Parametros01.Endereco + vbNewLine + "NIF: " + Parametros01.Contribuinte + vbNewLine
            Provicia01 = "Tel: " + Parametros01.Telefones + vbNewLine + Parametros01.Provincia + "-Angola"

            PaginaDoLivroRELATORIO01.CabecalhoDoRelatorio = UCase(Pasta01 + Provicia01)

            PaginaDoLivroRELATORIO01.TituloDoRelatorio = UCase("CONTROLO DIÁRIO DE CARGA HORÁRIA INDIVIDUAL")

            ' The logo path is built from Pasta_de_fotos with a forward slash before the file
            ' name.
            PaginaDoLivroRELATORIO01.FotoDados = Pasta_de_fotos + "/Logo.png"
            PaginaDoLivroRELATORIO01.NomeResponsavel = "----------------------"

            PaginaDoLivroRELATORIO01.DesignacaoDaEmpresa = UCase(Parametros01.Designacao)

            ' The signing date comes from the current clock, not from Data50, so printing the same
            ' day on another date changes it. The month name comes from Soldevan.
            PaginaDoLivroRELATORIO01.DataAssinatura = UCase(Parametros01.City + ", aos " + CStr(Now.Day) + " de " + Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) + " de " + CStr(Now.Year))
            PaginaDoLivroRELATORIO01.RodapePublicidadeJALNEVAN = ""

            ' Rows are added in reader order, which the ORDER BY keeps in ascending registration
            ' time.
            Lista_de_Paginas_dos_dias.Add(PaginaDoLivroRELATORIO01)

        End While


        ' If a row fails to convert, the reader and connection are still closed before the exception leaves.
        Return Lista_de_Paginas_dos_dias
        Finally
            ' The reader is closed before the connection it uses. The check covers ExecuteReader
            ' failing before the reader was assigned.
            If Leitor05_Comando_5_do_Jalnevan IsNot Nothing Then Leitor05_Comando_5_do_Jalnevan.Close()
            Conexao_1.Close()
        End Try

    End Function


End Class
