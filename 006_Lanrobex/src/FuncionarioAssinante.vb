' Holds one attendance-signature row of tb02AssinaturaFuncionarios and also queries that table
' through OLE DB, either loading one employee's rows for a month or aggregating them. Each query
' method opens its own connection from the string given to the constructor. It binds the employee
' code as the single positional parameter and appends month and year to the SQL as numeric
' literals. The list loader copies columns by ordinal position, so its select list and its reader
' indices must stay in the same order. The counting methods turn a DBNull aggregate into 0.
Imports System.Data.OleDb
Imports Torvalor

Public Class FuncionarioAssinante

    ''' <summary>
    ''' Filled by LISTAR_PRESENCAS_MENSAIS_DO_FUNCIONARIO from the CodigoPaginaLivro column; several
    ''' properties here carry names that differ from their source columns.
    ''' </summary>
    Public Property CodigoPagina As String
    Public Property Assinatura As String
    Public Property DataRegisto As Date
    Public Property DataHoraEntrada As Date
    Public Property DataHoraSaida As Date
    Public Property CodigoFuncionario As String
    Public Property EstaDeFeria As Boolean
    ''' <summary>
    ''' Loaded from AssinouNaEntrada (index 12); Assinou_a_saida comes from AssinouNaSaida (index
    ''' 13).
    ''' </summary>
    Public Property Assinoua_entrada As Boolean
    Public Property Assinou_a_saida As Boolean
    Public Property NomeDoFuncionario As String
    Public Property HoraEntrada As Integer
    Public Property HoraSaida As Integer
    Public Property MinutoEntrada As Integer
    Public Property MinutoSaida As Integer
    Public Property HoraEntradaPadrao As Integer
    Public Property HoraSaidaPadrao As Integer
    Public Property MinutoEntradaPadrao As Integer
    Public Property MinutoSaidaPadrao As Integer
    Public Property DataHoraEntradaPadrao As Date
    Public Property DataHoraSaidaPadrao As Date
    Public Property MinutosPadraoPorDia As Integer
    ''' <summary>
    ''' Receives MinutosTrabalhados (index 28); the name is spelt as it stands and is used that way
    ''' in the loader.
    ''' </summary>
    Public Property MinutosTrbalhados As Integer
    Public Property MinutosDisperdicados As Integer
    Public Property MinutosExtra As Integer
    Public Property Username_do_Assinante As String
    ''' <summary>
    ''' Loaded from the Username column (index 4), while Username_do_Assinante comes from
    ''' UsernameDoAssinante (index 11).
    ''' </summary>
    Public Property UsernameRegisto As String
    ''' <summary>
    ''' These "80" properties are typed String, including the justification date columns, so any
    ''' reader value is converted to text on assignment; a DBNull in one of these columns makes that
    ''' conversion throw.
    ''' </summary>
    Public Property UsuarioMesmo80 As String
    Public Property DescricaoFalta80 As String
    Public Property JustificacaoSolicitada80 As String
    Public Property JustificacaoSolicitadaDescricao80 As String
    Public Property JustificacaoSolicitadaData80 As String
    Public Property JustificacaoAtendidaDoDA80 As String
    Public Property JustificacaoAtendidaDoDAdescricao80 As String
    Public Property JustificacaoAtendidaDoDAdata80 As String
    Public Property JustificacaoAtendidaDoDG80 As String
    Public Property JustificacaoAtendidaDoDGdescricao80 As String
    Public Property JustificacaoAtendidaDoDGdata80 As String
    Public Property NumeroDoDespachoDA80 As String
    ''' <summary>
    ''' Both TEXTO properties take the result of Tempo.CRIAR_DATA_COMPLETA_COM_UMA_DATA, converted
    ''' to String on assignment.
    ''' </summary>
    Public Property TempoCompletoEntradaTEXTO As String
    Public Property TempoCompletoSaidaTEXTO As String
    Public Property FaltaJustificada As Boolean
    Public Property ComentarioJustificacao As String

    ''' <summary>
    ''' Set only by the constructor; every query method connects with it and passes it on to each
    ''' item it creates.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' There is no parameterless constructor, so every instance needs a connection string,
    ''' including the items built by the list loader.
    ''' </summary>
    Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' These are public fields rather than properties, read from stored columns 36 to 44; only
    ''' MinutosExtraTotalESTATICO is computed rather than read.
    ''' </summary>
    Public MinutosPermanenciaESTATICO As Integer
    Public MinutosPreAtrazoESTATICO As Integer
    Public MinutosDePosAtrazoESTATICO As Integer
    Public MinutosDeAtrazoTotalESTATICO As Integer
    Public MinutosIntervaloTotalESTATICO As Integer
    Public MinutosintervaloDescontavelESTATICO As Integer
    Public MinutosIntervaloNaoDescontavelESTATICO As Integer
    Public MinutosExtraAutomaticoESTATICO As Integer
    Public MinutosExtramanualESTATICO As Integer
    Public MinutosExtraTotalESTATICO As Integer

    '==============
    Public Function LISTAR_PRESENCAS_MENSAIS_DO_FUNCIONARIO(ByVal CodigoFuncionario50 As String, ByVal Ano50 As Integer, ByVal Mes50 As Integer) As List(Of FuncionarioAssinante)
        ' Returns all rows of one employee for the given month and year as new
        ' FuncionarioAssinante instances, in the order the provider returns them, with no ORDER
        ' BY.
        Dim Conexao As New OleDb.OleDbConnection
        Dim seleccao As String
        Dim CMD As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        ' The connection must be open before ExecuteReader; the Finally block below closes it.
        Conexao.Open()

        Dim Campos1, Campos2, Campos3, Campos4, Campos5, Campos6, Campos7, Campos8, Campos9, Campos10, Campos99, Campos100, _
            SELECT_COMPLETO, Where_Completo, Where, Concat_dos_campos_da_data2, Concat_dos_campos_da_data1 As String

        ' The column order across Campos1..Campos100 fixes the reader ordinals 0 to 44 used in the
        ' loop. Inserting or moving a column here means renumbering every LEITOR(n) below.
        Campos1 = "CodigoPaginaLivro, CodigoFuncionario, Assinatura, DataRegisto,"
        Campos2 = "Username, FaltaJustificada, ComentarioJustificacao, HoraEntrada,"
        Campos3 = "MinutoEntrada, HoraSaida, MinutoSaida, UsernameDoAssinante,"
        Campos4 = "AssinouNaEntrada, AssinouNaSaida, UsuarioMesmo, DescricaoDaFalta,"
        Campos5 = "JustificacaoSolicitada, JustificacaoSolicitadaDescricao, JustificacaoSolicitadaData, JustificacaoAtendidaAvalDoDa,"
        Campos6 = "JustificacaoAtendidaAvalDoDaDescricao, JustificacaoAtendidaAvalDoDaData, JustificacaoAtendidaAvalDoDg, JustificacaoAtendidaAvalDoDgDescricao,"
        Campos7 = "JustificacaoAtendidaAvalDoDgData, NumeroDoDespachoDejustificacaoDg, DataHoraEntrada, DataHoraSaida,"
        Campos8 = "MinutosTrabalhados, MinutosDisperdicados,"
        Campos9 = "MinutosDeTrabalhoPadrao, MinutosHorasExtra, HoraEntradaPadrao, MinutoEntradapadrao, HoraSaidaPadrao, MinutoSaidaPadrao,"
        Campos10 = "MinutosPermanencia, MinutosDePreTarazo, MinutosDePosAtrazo, MinutosDeAtrazoTotal,"
        Campos99 = "MinutosIntervaloTotal, MinutosintervaloDescontavel, MinutosIntervaloNaoDescontavel, MinutosExtraAutomatico,"
        ' Every segment before this one ends with a comma. This last one has none, so the
        ' concatenation forms a valid column list directly before FROM.
        Campos100 = "MinutosExtramanual"

        SELECT_COMPLETO = Campos1 + Campos2 + Campos3 + Campos4 + Campos5 + Campos6 + Campos7 + Campos8 + Campos9 + _
        Campos10 + Campos99 + Campos100

        ' OLE DB binds "?" placeholders by position, not by name. The employee code is the only
        ' placeholder, so it gets the single parameter added below.
        Where = " WHERE CodigoFuncionario = ?"

        ' Month and year are integers concatenated into the SQL. With Mes50 = 3, the text reads "
        ' and MONTH(DataRegisto) = 3 and YEAR(DataRegisto) = " followed by the year digits.
        Concat_dos_campos_da_data2 = " and MONTH(DataRegisto) = " & Mes50 & " and YEAR(DataRegisto) = " & Ano50 & ""
        ' Empty, so Where_Completo is simply Where plus the month and year filter.
        Concat_dos_campos_da_data1 = ""

        Where_Completo = Where & Concat_dos_campos_da_data2 & Concat_dos_campos_da_data1

        seleccao = "SELECT " & SELECT_COMPLETO & " FROM tb02AssinaturaFuncionarios" & Where_Completo & ""

        CMD.CommandText = seleccao
        CMD.CommandType = CommandType.Text
        CMD.Connection = Conexao
        ' A Nothing code becomes an empty string, so the parameter always has a value; the query
        ' then matches only rows whose CodigoFuncionario is empty.
        CMD.Parameters.AddWithValue("?", If(CodigoFuncionario50, ""))

        Dim LEITOR As OleDbDataReader
        LEITOR = CMD.ExecuteReader()

        Dim LISTA As New List(Of FuncionarioAssinante)

        ' Finally closes the reader, disposes the command and closes the connection even when a
        ' conversion inside the loop throws. In that case the exception propagates and the partly
        ' built list is not returned.
        Try
        While LEITOR.Read
            ' Each item gets the same connection string, so it can run the counting methods
            ' itself.
            Dim ITEM As New FuncionarioAssinante(String_de_conexao_local80)

            ' LEITOR(n) yields Object, which is converted to each property's type on assignment; a
            ' DBNull or an incompatible value raises an exception here.
            ITEM.CodigoPagina = LEITOR(0)
            ITEM.CodigoFuncionario = LEITOR(1)
            ITEM.Assinatura = LEITOR(2)
            ITEM.DataRegisto = LEITOR(3)
            ITEM.UsernameRegisto = LEITOR(4)
            ITEM.FaltaJustificada = LEITOR(5)
            ITEM.ComentarioJustificacao = LEITOR(6)

            ITEM.HoraEntrada = LEITOR(7)
            ITEM.MinutoEntrada = LEITOR(8)
            ITEM.HoraSaida = LEITOR(9)
            ITEM.MinutoSaida = LEITOR(10)
            ITEM.Username_do_Assinante = LEITOR(11)
            ITEM.Assinoua_entrada = LEITOR(12)
            ITEM.Assinou_a_saida = LEITOR(13)

            ITEM.UsuarioMesmo80 = LEITOR(14)
            ITEM.DescricaoFalta80 = LEITOR(15)
            ITEM.JustificacaoSolicitada80 = LEITOR(16)
            ITEM.JustificacaoSolicitadaDescricao80 = LEITOR(17)
            ITEM.JustificacaoSolicitadaData80 = LEITOR(18)
            ITEM.JustificacaoAtendidaDoDA80 = LEITOR(19)
            ITEM.JustificacaoAtendidaDoDAdescricao80 = LEITOR(20)
            ITEM.JustificacaoAtendidaDoDAdata80 = LEITOR(21)
            ITEM.JustificacaoAtendidaDoDG80 = LEITOR(22)
            ITEM.JustificacaoAtendidaDoDGdescricao80 = LEITOR(23)
            ITEM.JustificacaoAtendidaDoDGdata80 = LEITOR(24)
            ITEM.NumeroDoDespachoDA80 = LEITOR(25)
            ITEM.DataHoraEntrada = LEITOR(26)
            ITEM.DataHoraSaida = LEITOR(27)
            ITEM.MinutosTrbalhados = LEITOR(28)
            ITEM.MinutosDisperdicados = LEITOR(29)
            ' Index 30 is MinutosDeTrabalhoPadrao; it is stored in MinutosPadraoPorDia.
            ITEM.MinutosPadraoPorDia = LEITOR(30)

            ' No column is read for this flag; every loaded item starts as not on leave.
            ITEM.EstaDeFeria = False

            ' Index 31 is MinutosHorasExtra.
            ITEM.MinutosExtra = LEITOR(31)

            ITEM.HoraEntradaPadrao = LEITOR(32)
            ITEM.MinutoEntradaPadrao = LEITOR(33)
            ITEM.HoraSaidaPadrao = LEITOR(34)
            ITEM.MinutoSaidaPadrao = LEITOR(35)


            ' Indices 36 to 44 follow Campos10 and Campos99 in order; for example,
            ' MinutosDePreTarazo (37) lands in MinutosPreAtrazoESTATICO.
            ITEM.MinutosPermanenciaESTATICO = LEITOR(36)
            ITEM.MinutosPreAtrazoESTATICO = LEITOR(37)
            ITEM.MinutosDePosAtrazoESTATICO = LEITOR(38)
            ITEM.MinutosDeAtrazoTotalESTATICO = LEITOR(39)
            ITEM.MinutosIntervaloTotalESTATICO = LEITOR(40)
            ITEM.MinutosintervaloDescontavelESTATICO = LEITOR(41)
            ITEM.MinutosIntervaloNaoDescontavelESTATICO = LEITOR(42)
            ITEM.MinutosExtraAutomaticoESTATICO = LEITOR(43)
            ITEM.MinutosExtramanualESTATICO = LEITOR(44)

            ' The total is not stored in the table: with 15 automatic and 30 manual minutes, it
            ' becomes 45.
            ITEM.MinutosExtraTotalESTATICO = ITEM.MinutosExtraAutomaticoESTATICO + ITEM.MinutosExtramanualESTATICO

            ' Passed as the fourth argument to both calls below, so each standard time is built
            ' with 0 in that position.
            Dim HorasAssiduidade As Integer = 0
            ' Both standard times combine the row's DataRegisto with the stored standard hour and
            ' minute.
            Dim ValorTemporario_DataHoraEntradaPadrao As Date = Torvalor.Tempo.CRIAR_DATA_COMPLETA_COM_UMA_DATA(ITEM.DataRegisto, ITEM.HoraEntradaPadrao, ITEM.MinutoEntradaPadrao, HorasAssiduidade)
            Dim ValorTemporario_DataHoraSaidaPadrao As Date = Torvalor.Tempo.CRIAR_DATA_COMPLETA_COM_UMA_DATA(ITEM.DataRegisto, ITEM.HoraSaidaPadrao, ITEM.MinutoSaidaPadrao, HorasAssiduidade)

            ITEM.DataHoraEntradaPadrao = ValorTemporario_DataHoraEntradaPadrao
            ITEM.DataHoraSaidaPadrao = ValorTemporario_DataHoraSaidaPadrao

            ' The entry and exit values are rebuilt from their own hour, minute and second and
            ' kept as text alongside the Date properties.
            ITEM.TempoCompletoEntradaTEXTO = Tempo.CRIAR_DATA_COMPLETA_COM_UMA_DATA(ITEM.DataHoraEntrada, ITEM.DataHoraEntrada.Hour, ITEM.DataHoraEntrada.Minute, ITEM.DataHoraEntrada.Second)
            ITEM.TempoCompletoSaidaTEXTO = Tempo.CRIAR_DATA_COMPLETA_COM_UMA_DATA(ITEM.DataHoraSaida, ITEM.DataHoraSaida.Hour, ITEM.DataHoraSaida.Minute, ITEM.DataHoraSaida.Second)

            LISTA.Add(ITEM)
        End While
        Finally
            LEITOR.Close()
            CMD.Dispose()
            Conexao.Close()
        End Try
        ' An empty list means no rows matched that employee, month and year.
        Return LISTA
    End Function

    ''' <summary>
    ''' Counts the employee's absences in a month, meaning rows whose Assinatura is 'Faltoso' or
    ''' 'F'. The last argument selects the subset: 0 gives all, 1 gives only unjustified, 2 gives
    ''' only justified, and any other value behaves like 0.
    ''' </summary>
    Function CONTAR_FALTAS_DESTE_FUNCIONARIO_NESTE_MES(ByVal Codigo_Funcionario50 As String, ByVal Ano_Numerico50 As Integer, ByVal Mes_Numerico50 As Integer, ByVal TIPO_Nao_Justificadas_1_Justificadas_2_Todas_0 As Integer) As Integer
        Dim faltas_Mes As Integer

        Dim CONEXAO As New OleDbConnection

        Dim SELECAO As String
        Dim CMD As New OleDbCommand

        CONEXAO.ConnectionString = String_de_conexao_local80
        CONEXAO.Open()

        Dim WHERE_COMPLETO, WHERE_Codigo_Funcionario, WHERE_MES, WHERE_Assinatura, WHERE_Faltas_Justificadas_ou_nao As String

        ' This condition opens the WHERE clause, so every later fragment must begin with " and ".
        WHERE_Codigo_Funcionario = "CodigoFuncionario = ?"
        WHERE_MES = " and MONTH(DataRegisto) = " & Mes_Numerico50 & " and YEAR(DataRegisto) = " & Ano_Numerico50 & ""
        ' The parentheses keep the OR inside the absence test; without them, any row signed 'F'
        ' would match regardless of employee or month.
        WHERE_Assinatura = " and (Assinatura = 'Faltoso' or Assinatura = 'F')"

        ' filtrar por faltas justificadas
        Select Case TIPO_Nao_Justificadas_1_Justificadas_2_Todas_0
            Case 0
                WHERE_Faltas_Justificadas_ou_nao = ""
            Case 1
                ' For example, a type of 1 gives a final clause ending in "... or Assinatura =
                ' 'F') and FaltaJustificada = False".
                WHERE_Faltas_Justificadas_ou_nao = " and FaltaJustificada = False"
            Case 2
                WHERE_Faltas_Justificadas_ou_nao = " and FaltaJustificada = True"
            ' An unknown type adds no filter, so it counts justified and unjustified absences
            ' alike.
            Case Else
                WHERE_Faltas_Justificadas_ou_nao = ""
        End Select

        WHERE_COMPLETO = WHERE_Codigo_Funcionario & WHERE_MES & WHERE_Assinatura & WHERE_Faltas_Justificadas_ou_nao

        Dim Select_CAMPOS As String

        ' COUNT over a column counts only rows where Numeracao is not null.
        Select_CAMPOS = "COUNT(Numeracao)"

        SELECAO = "SELECT " & Select_CAMPOS & " FROM tb02AssinaturaFuncionarios WHERE " & WHERE_COMPLETO & ""

        CMD.CommandText = SELECAO
        CMD.CommandType = CommandType.Text
        CMD.Connection = CONEXAO
        CMD.Parameters.AddWithValue("?", If(Codigo_Funcionario50, ""))

        Dim LEITOR As OleDbDataReader
        LEITOR = CMD.ExecuteReader()
        ' An aggregate query without GROUP BY returns exactly one row, so a single Read is enough
        ' to reach the value.
        LEITOR.Read()

        faltas_Mes = 0

        ' The DBNull check treats an absent count as zero absences.
        If IsDBNull(LEITOR(0)) = True Then
            faltas_Mes = 0
        Else
            faltas_Mes = LEITOR(0)
        End If

        ' Only the connection is closed here; nothing closes it if the query throws first.
        CONEXAO.Close()

        Return faltas_Mes

    End Function

    ''' <summary>
    ''' Sums MinutosTrabalhados over the employee's rows for the month. SUM over zero rows yields
    ''' NULL, which becomes 0 below.
    ''' </summary>
    Function CONTAR_MINUTOS_TRABALHADAS(ByVal idFunc50 As String, ByVal AnoNumerico50 As Integer, ByVal MesNumerico50 As Integer) As Integer
        Dim CONEXAO As New OleDbConnection
        Dim SELECAO As String
        Dim CMD As New OleDbCommand

        CONEXAO.ConnectionString = String_de_conexao_local80
        CONEXAO.Open()

        Dim WHERE_COMPLETO, WHERE_Codigo_Funcionario, WHERE_Mes_Ano, Select_CAMPOS As String
        WHERE_Codigo_Funcionario = "CodigoFuncionario = ?"
        ' The same month and year literal filter as the list loader, so these totals cover exactly
        ' the rows LISTAR_PRESENCAS_MENSAIS_DO_FUNCIONARIO returns.
        WHERE_Mes_Ano = " and MONTH(DataRegisto) = " & MesNumerico50 & " and YEAR(DataRegisto) = " & AnoNumerico50 & ""

        WHERE_COMPLETO = WHERE_Codigo_Funcionario & WHERE_Mes_Ano
        Select_CAMPOS = "SUM(MinutosTrabalhados)"
        SELECAO = "SELECT " & Select_CAMPOS & " FROM tb02AssinaturaFuncionarios WHERE " & WHERE_COMPLETO & ""
        CMD.CommandText = SELECAO
        CMD.CommandType = CommandType.Text
        CMD.Connection = CONEXAO
        CMD.Parameters.AddWithValue("?", If(idFunc50, ""))

        Dim LEITOR As OleDbDataReader
        LEITOR = CMD.ExecuteReader()
        LEITOR.Read()

        Dim Valor_total As Integer = 0

        If IsDBNull(LEITOR(0)) = True Then
            Valor_total = 0
        Else
            ' The summed value is converted from Object to Integer on assignment.
            Valor_total = LEITOR(0)
        End If

        CONEXAO.Close()
        Return Valor_total

    End Function

    ''' <summary>
    ''' Same query shape as CONTAR_MINUTOS_TRABALHADAS, summing MinutosDisperdicados instead; no
    ''' rows gives 0.
    ''' </summary>
    Function CONTAR_MINUTOS_DISPERDISSADOS(ByVal idFunc50 As String, ByVal AnoNumerico50 As Integer, ByVal MesNumerico50 As Integer) As Integer
        Dim CONEXAO As New OleDbConnection
        Dim SELECAO As String
        Dim CMD As New OleDbCommand

        CONEXAO.ConnectionString = String_de_conexao_local80
        CONEXAO.Open()
        Dim WHERE_COMPLETO, WHERE_Codigo_Funcionario, WHERE_Mes_Ano, Select_CAMPOS As String
        WHERE_Codigo_Funcionario = "CodigoFuncionario = ?"
        WHERE_Mes_Ano = " and MONTH(DataRegisto) = " & MesNumerico50 & " and YEAR(DataRegisto) = " & AnoNumerico50 & ""
        WHERE_COMPLETO = WHERE_Codigo_Funcionario & WHERE_Mes_Ano
        Select_CAMPOS = "SUM(MinutosDisperdicados)"
        SELECAO = "SELECT " & Select_CAMPOS & " FROM tb02AssinaturaFuncionarios WHERE " & WHERE_COMPLETO & ""
        CMD.CommandText = SELECAO
        CMD.CommandType = CommandType.Text
        CMD.Connection = CONEXAO
        CMD.Parameters.AddWithValue("?", If(idFunc50, ""))
        Dim LEITOR As OleDbDataReader
        LEITOR = CMD.ExecuteReader()
        LEITOR.Read()
        Dim Valor_total As Integer = 0
        If IsDBNull(LEITOR(0)) = True Then
            Valor_total = 0
        Else
            Valor_total = LEITOR(0)
        End If
        CONEXAO.Close()
        Return Valor_total

    End Function

    ''' <summary>
    ''' Sums MinutosDeTrabalhoPadrao, the column the list loader stores per row in
    ''' MinutosPadraoPorDia; no matching rows gives 0.
    ''' </summary>
    Function CONTAR_MINUTOS_PADRAO(ByVal idFunc50 As String, ByVal AnoNumerico50 As Integer, ByVal MesNumerico50 As Integer) As Integer
        Dim CONEXAO As New OleDbConnection
        Dim SELECAO As String
        Dim CMD As New OleDbCommand
        CONEXAO.ConnectionString = String_de_conexao_local80
        CONEXAO.Open()
        Dim WHERE_COMPLETO, WHERE_Codigo_Funcionario, WHERE_Mes_Ano, Select_CAMPOS As String
        WHERE_Codigo_Funcionario = "CodigoFuncionario = ?"
        WHERE_Mes_Ano = " and MONTH(DataRegisto) = " & MesNumerico50 & " and YEAR(DataRegisto) = " & AnoNumerico50 & ""
        WHERE_COMPLETO = WHERE_Codigo_Funcionario & WHERE_Mes_Ano
        Select_CAMPOS = "SUM(MinutosDeTrabalhoPadrao)"
        SELECAO = "SELECT " & Select_CAMPOS & " FROM tb02AssinaturaFuncionarios WHERE " & WHERE_COMPLETO & ""
        CMD.CommandText = SELECAO
        CMD.CommandType = CommandType.Text
        CMD.Connection = CONEXAO
        CMD.Parameters.AddWithValue("?", If(idFunc50, ""))
        Dim LEITOR As OleDbDataReader
        LEITOR = CMD.ExecuteReader()
        LEITOR.Read()
        Dim Valor_total As Integer = 0
        If IsDBNull(LEITOR(0)) = True Then
            Valor_total = 0
        Else
            Valor_total = LEITOR(0)
        End If
        CONEXAO.Close()
        Return Valor_total

    End Function

End Class
