' Computes one employee's time totals for a single day when the object is built, and exposes them
' through public fields. It first loads the employee's signature for the page to get the standard
' hours and standard daily minutes. It joins those hours with the record date to get the day's
' standard start and end, and gets entry and exit lateness from helper routines. It then reads the
' employee's break rows for that date over OleDb, summing each break's elapsed time and its excess
' over its maximum, and loads every break in full into ListaIntervalos. The final totals are
' derived from these sums after the connection closes.
Imports System.Data.OleDb
Imports Torvalor
Public Class AssinaturaTotalizador
    'DADOS QUE RECEBEREI
    'VERSAO: 1

    'PARAMETROS RECEBIDOS
    Public ListaIntervalos As List(Of IntervalosDoFuncionario)
    Public MinutosPermanencia As Integer
    Public MinutosPadrao As Integer
    Public MinutosDescontoTotal As Integer
    Public MinutosTrabalhados As Integer
    Public MinutosDeTolerancia As Integer = 10
    Dim String_de_conexao_local As String
    ''' <summary>
    ''' The constructor sets both of these to "---"; the real entry and exit moments are kept in
    ''' DataHoraEntrada and DataHoraSaida.
    ''' </summary>
    Public HoraEntrada As String
    Public HoraSaida As String
    ''' <summary>
    ''' These hold the given Date values as strings in the current culture's format, and are parsed
    ''' back into dates further down to measure presence.
    ''' </summary>
    Public DataHoraEntrada As String
    Public DataHoraSaida As String
    Public DataHoraEntradaPadrao As DateTime
    Public DataHoraSaidaPadrao As DateTime
    Public CodigoPagina As String
    Public CodigoFuncionario As String
    Public DataRegisto As String

    'INTERNO

    Public MinutosIntervaloDescontavel As Integer
    ''' <summary>
    ''' The rest of the break time, which is the total elapsed break minutes minus the excess above.
    ''' </summary>
    Public MinutosIntervaloNaoDescontavel As Integer
    Public MinutosIntervaloTotal As Integer

    Public MinutosPreAtrazo As Integer
    Public MinutosDePosAtrazo As Integer
    Public MinutosDeAtrazoTotal As Integer

    ''' <summary>
    ''' Automatic extra comes from presence minus standard minutes, and manual extra comes from the
    ''' signature record.
    ''' </summary>
    Public MinutosExtraAutomatico As Integer
    Public MinutosExtramanual As Integer
    Public MinutosExtraTotal As Integer

    ''' <summary>
    ''' Does all the work: a signature lookup, the lateness helpers, one database read of the
    ''' breaks, and then the totals. A failure to open the connection propagates out of the
    ''' constructor.
    ''' </summary>
    Public Sub New(ByVal String_de_conexao_local50 As String, ByVal IdPagina50 As String, ByVal IdFuncionario50 As String, ByVal DataRegisto50 As Date, ByVal DatahoraEntrada50 As Date, ByVal DataHoraSaida50 As Date, ByVal AutoTempoExtra50 As Boolean)
        CodigoPagina = IdPagina50
        CodigoFuncionario = IdFuncionario50
        DataRegisto = CType(DataRegisto50, String)
        HoraEntrada = "---"
        HoraSaida = "---"
        String_de_conexao_local = String_de_conexao_local50
        DataHoraEntrada = CType(DatahoraEntrada50, String)
        DataHoraSaida = CType(DataHoraSaida50, String)
        DataHoraEntrada = CType(DatahoraEntrada50, String)
        DataHoraSaida = CType(DataHoraSaida50, String)
        '==================================
        Dim Filds1 As String
        Dim Filds2 As String
        Dim Filds3 As String
        Dim Filds4 As String
        Dim Filds As String
        Dim ConsultaSQL As String

        Dim Minhaassinaturadolivro As New AssinaturaDoLivroDePontos(String_de_conexao_local)
        Dim MyAssinante As New FuncionarioAssinante(String_de_conexao_local)
        MyAssinante = Minhaassinaturadolivro.BUSCAR_ASSINATURA_DE_UM_FUNCIONARIO(IdPagina50, IdFuncionario50)
        ' Standard minutes, standard date-times and the four hour/minute parts below all come from
        ' the same signature record.
        Dim MinutosPadraoNovo As Integer = MyAssinante.MinutosPadraoPorDia
        Me.DataHoraEntradaPadrao = MyAssinante.DataHoraEntradaPadrao
        Me.DataHoraSaidaPadrao = MyAssinante.DataHoraSaidaPadrao
        'DADOS QUE OBTEREI = NAO ERA INTERRESSE FAZER BUSCA POR MIM DAI PASSARAM COMO PARAMENTROS
        Dim C1, C2, C3 As Integer
        Dim DataInicial, DataFinal As DateTime

        ''''''''''''''''''''''''''''''''''''''''

        C1 = MyAssinante.HoraEntradaPadrao
        C2 = MyAssinante.MinutoEntradaPadrao
        C3 = MyAssinante.HoraSaidaPadrao
        Dim C4 As Integer = MyAssinante.MinutoSaidaPadrao
        ''''''''''''''''''''''''''''''''''''''''''
        'REALIZAR OS CALCULOS PARA O BUSCARDO RELATORIO

        Dim Segundos As Integer = 0

        ' Puts the standard hour and minute onto the record date with zero seconds; for example,
        ' C1 = 8 and C2 = 0 give 08:00:00 on that day.
        DataInicial = Tempo.CRIAR_DATA_COMPLETA_COM_UMA_DATA(DataRegisto50, C1, C2, Segundos)
        DataFinal = Tempo.CRIAR_DATA_COMPLETA_COM_UMA_DATA(DataRegisto50, C3, C4, Segundos)


        Dim AtrazoEntrada As Integer = Tempo.EXTRAIR_MINUTOS_DE_ATRAZO_NA_ENTRADA(DataInicial, DatahoraEntrada50)
        Dim AtrazoSaida As Integer = PorExcluirMesmo.EXTRAIR_MINUTOS_DE_ATRAZO_NA_SAIDA(DataFinal, DataHoraSaida50)

        MinutosPreAtrazo = AtrazoEntrada
        MinutosDePosAtrazo = AtrazoSaida
        MinutosDeAtrazoTotal = Me.MinutosPreAtrazo + Me.MinutosDePosAtrazo
        '==================================

        '=========================================================
        'CALCULOS ESTATICOS
        Dim DateTime1, DateTime2 As Date
        DateTime1 = CType(DataHoraEntrada, DateTime)
        DateTime2 = CType(DataHoraSaida, DateTime)
        ' Presence is exit minus entry, rounded by CInt. For example, 08:00 to 17:30 gives 570.
        ' This local shadows the field of the same name until it is copied to
        ' Me.MinutosPermanencia.
        Dim MinutosPermanencia As Integer = CInt(DateTime2.Subtract(DateTime1).TotalMinutes)

        Dim cn As New OleDbConnection
        Dim cmd As New OleDbCommand
        cn.ConnectionString = String_de_conexao_local
        cn.Open()

        '========================================================
        'CORPO SQL 1 = entradas
        Filds1 = "I.CodigoCategoriaIntervalo, I.CodigoFuncionario, I.CodigoIntervaloDoFuncionario, I.DataRegisto,"
        Filds2 = "I.DataHoraInicio, I.DataHoraFim, I.TempoDecorrido, I.TempoMinimo,"
        Filds3 = "I.TempoMaximo, I.AbriuIntervalo, I.FechouIntervalo, I.EhDescontavel,"
        Filds4 = "I.DescricaoInicial, I.DescricaoFinal, I.Excluido, I.CodigoPaginaLivro"
        ' Each part ends in a comma except the last, so joining them gives one comma-separated
        ' list of sixteen columns, read below by position 0 to 15.
        Filds = Filds1 & Filds2 & Filds3 & Filds4
        Dim Where1 As String = " WHERE I.CodigoFuncionario = ?"
        ' The record date goes in as a date parameter, so there are two placeholders: the
        ' employee code and then the record date.
        Dim Where2 As String = " and CDATE(I.DataRegisto) = ?"
        Dim Where As String = Where1 & Where2
        Dim Order As String = " ORDER BY I.DataRegisto  ASC"
        Dim Tabela As String = "tb02IntervalosDoFuncionario as I"
        ConsultaSQL = "SELECT " & Filds & " FROM " & Tabela & "" & Where & "" & Order & ""
        cmd.CommandText = ConsultaSQL : cmd.CommandType = CommandType.Text : cmd.Connection = cn
        ' OleDb binds ? placeholders by position, so the employee code must be added before the
        ' date.
        cmd.Parameters.AddWithValue("@CodigoFuncionario", If(IdFuncionario50, String.Empty))
        cmd.Parameters.Add("@DataRegisto", OleDbType.Date).Value = DataRegisto50
        Dim dr As OleDbDataReader = Nothing

        'TABELA DE INTERVALTO
        Dim Lista As New List(Of IntervalosDoFuncionario)
        Dim MyIntervalo As IntervalosDoFuncionario
        Dim CodigoCt, CodigoFun, CodigoInt, CodigoPa, Desc_inic, Desc_fim As String
        Dim Começo, Termino, DataEPagina As DateTime
        Dim TempoDecorrido, TempoMin, TempoMax As Integer
        Dim Abriu, Fechou, Desconta, Excluido As Boolean
        Dim DescontoFinal As Integer = 0
        Dim MinutosDeIntervalo As Integer
        Dim TotalIntervalotempasso As Integer = 0
        Try
        dr = cmd.ExecuteReader()
        While dr.Read()
            MyIntervalo = New IntervalosDoFuncionario(String_de_conexao_local)

            'PASSO 1=
            CodigoCt = dr(0) : CodigoFun = dr(1) : CodigoInt = dr(2)
            ' A break with no end time gets DateTime.MinValue instead of DBNull; the other columns
            ' are converted directly and throw if they are null.
            DataEPagina = dr(3) : Começo = dr(4) : Termino = If(IsDBNull(dr(5)), DateTime.MinValue, CDate(dr(5)))
            TempoDecorrido = dr(6) : TempoMin = dr(7) : TempoMax = dr(8)
            Abriu = dr(9) : Fechou = dr(10) : Desconta = dr(11)
            Desc_fim = dr(12).ToString() : Desc_inic = dr(13).ToString() : Excluido = dr(14)
            CodigoPa = dr(15)

            ' Every break adds its full elapsed time to the total, but only the part over TempoMax
            ' counts as discountable. For example, breaks of 75 (max 60) and 45 (max 60) give a
            ' total of 120 and a discountable 15.
            TotalIntervalotempasso = TotalIntervalotempasso + TempoDecorrido
            If TempoDecorrido > TempoMax Then
                MinutosDeIntervalo = TempoDecorrido - TempoMax
                DescontoFinal = DescontoFinal + MinutosDeIntervalo
            End If

            'PASSO 2=
            Dim CostrutorDeIntervaloDoFuncionario As New IntervalosDoFuncionario(String_de_conexao_local)
            ' The list entry is reloaded by its interval code rather than built from the row just
            ' read; the row's own values feed only the two sums.
            MyIntervalo = CostrutorDeIntervaloDoFuncionario.BUSCAR_UM_INTERVALO(CodigoInt)
            Lista.Add(MyIntervalo)
        End While
        Finally
            ' The reader and connection are closed even if a row conversion throws partway through
            ' the loop.
            If dr IsNot Nothing Then dr.Close()
            cn.Close()
        End Try

        Dim SSSS As Integer = 777


        'PASSO ?=
        ListaIntervalos = Lista
        Me.MinutosPermanencia = MinutosPermanencia
        Me.MinutosPadrao = MinutosPadraoNovo
        Me.MinutosIntervaloDescontavel = DescontoFinal
        Me.MinutosIntervaloTotal = TotalIntervalotempasso
        Me.MinutosIntervaloNaoDescontavel = Me.MinutosIntervaloTotal - Me.MinutosIntervaloDescontavel
        Me.MinutosPreAtrazo = AtrazoEntrada
        Me.MinutosDePosAtrazo = AtrazoSaida
        Me.MinutosDeAtrazoTotal = Me.MinutosPreAtrazo + Me.MinutosDePosAtrazo
        ' For example, 570 minutes present with 480 standard gives 90 automatic extra minutes.
        Me.MinutosExtraAutomatico = MinutosPermanencia - Me.MinutosPadrao
        'Se o tempo padrao for maior que o tempo de permanecia
        '        então o tempo extra automático será zerado
        If AutoTempoExtra50 = False Or Me.MinutosPadrao >= Me.MinutosPermanencia Then
            Me.MinutosExtraAutomatico = 0
        End If


        Me.MinutosExtramanual = MyAssinante.MinutosExtramanualESTATICO
        Me.MinutosExtraTotal = Me.MinutosExtraAutomatico + Me.MinutosExtramanual

        ' The discount combines entry and exit lateness with the excess break minutes.
        Me.MinutosDescontoTotal = Me.MinutosDeAtrazoTotal + Me.MinutosIntervaloDescontavel

        ' Only excess break minutes are taken from presence here, not lateness. For example, 570 -
        ' 15 gives 555, and a zero or negative result is stored as 0.
        Dim TemposComputado As Integer = MinutosPermanencia - Me.MinutosIntervaloDescontavel
        If TemposComputado > 0 Then
            Me.MinutosTrabalhados = TemposComputado
        Else
            Me.MinutosTrabalhados = 0
        End If

    End Sub

End Class
