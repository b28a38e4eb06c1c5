Imports System.Data.OleDb
Imports Torvalor
''' <summary>
''' An employee's break, one row of tb02IntervalosDoFuncionario. A break is opened with
''' ADICIONAR_INTERVALO and closed with TERMINAR_INTERVALO_SO_ASSINALAR_COMO_FUNCIONARIO, which
''' writes its length in minutes. The minimum, maximum and discount flag are copied from its
''' category in tb02CategoriasDeIntervalo. Each method opens and closes its own connection.
''' </summary>
Public Class IntervalosDoFuncionario
#Region "ATRIBUTOS"
    Public Property CodigoIntervalo As String
    Public Property NomeFuncionario As String
    Public Property DataHoraInicio As Date
    Public Property TempoDecorrido As Integer
    Public Property DescricaoInicial As String
    Private Property String_de_conexao_local As String
    ' Open breaks of one employee on one day.
    Private Const WHERE_ABERTOS As String = " WHERE CodigoFuncionario = ? AND DataRegisto = ? AND FechouIntervalo = ? AND Excluido = ?"
#End Region

#Region "CONSTRUTOR"
    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local = String_de_conexao_local50
    End Sub
#End Region

    ''' <summary>
    ''' Opens a break of the given category, registered on the start's date. Until it is closed its
    ''' end equals its start and its length is 0. Returns the new code, or "" when the category does
    ''' not exist; Concluido50 tells the same.
    ''' </summary>
    Public Function ADICIONAR_INTERVALO(ByVal CodigoCategoria50 As String, ByVal CodigoFuncionario50 As String, ByVal DescricaoInicial50 As String, ByVal DescricaoFinal50 As String,
                                        ByVal CodigoPagina50 As String, ByVal DataHoraInicio50 As DateTime, ByVal AutoTempoExtra50 As Boolean, ByRef Concluido50 As Boolean) As String
        Dim Numeracao As Integer = Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local, "tb02IntervalosDoFuncionario", "Numeracao")
        Dim CodigoIntervalo50 As String = "INFU0" & CType(Numeracao, String)
        Dim cn As New OleDbConnection
        Dim cmd As New OleDbCommand
        cn.ConnectionString = String_de_conexao_local
        cn.Open()
        Dim Filds1 As String = "Numeracao, CodigoIntervaloDoFuncionario, CodigoFuncionario, CodigoPaginaLivro, DataRegisto, DataHoraInicio, DataHoraFim, TempoDecorrido,"
        Dim Filds2 As String = "AbriuIntervalo, FechouIntervalo, Excluido, DescricaoInicial, DescricaoFinal, CodigoCategoriaIntervalo, TempoMinimo, TempoMaximo, EhDescontavel"
        Dim Valores As String = "?, ?, ?, ?, ?, ?, ?, 0, ?, ?, ?, ?, ?, CodigoCategoriaIntervalo, TempoMinimo, TempoMaximo, EhDescontavel"
        cmd.CommandText = "INSERT INTO tb02IntervalosDoFuncionario (" & Filds1 & Filds2 & ") SELECT " & Valores &
                          " FROM tb02CategoriasDeIntervalo WHERE CodigoCategoriaIntervalo = ?"
        cmd.CommandType = CommandType.Text : cmd.Connection = cn
        cmd.Parameters.AddWithValue("@Numeracao", Numeracao)
        cmd.Parameters.AddWithValue("@Codigo", CodigoIntervalo50)
        cmd.Parameters.AddWithValue("@CodigoFuncionario", If(CodigoFuncionario50, String.Empty))
        cmd.Parameters.AddWithValue("@CodigoPaginaLivro", If(CodigoPagina50, String.Empty))
        cmd.Parameters.AddWithValue("@DataRegisto", DataHoraInicio50.Date)
        cmd.Parameters.AddWithValue("@DataHoraInicio", DataHoraInicio50)
        cmd.Parameters.AddWithValue("@DataHoraFim", DataHoraInicio50)
        cmd.Parameters.AddWithValue("@AbriuIntervalo", True)
        cmd.Parameters.AddWithValue("@FechouIntervalo", False)
        cmd.Parameters.AddWithValue("@Excluido", False)
        cmd.Parameters.AddWithValue("@DescricaoInicial", If(DescricaoInicial50, String.Empty))
        cmd.Parameters.AddWithValue("@DescricaoFinal", If(DescricaoFinal50, String.Empty))
        cmd.Parameters.AddWithValue("@CodigoCategoria", If(CodigoCategoria50, String.Empty))
        Dim NumLinhas As Integer = cmd.ExecuteReader().RecordsAffected
        cn.Close()
        Concluido50 = (NumLinhas = 1)
        If Concluido50 Then
            Return CodigoIntervalo50
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' The standard break ("CINT00") that a new attendance page gives each employee: opened and
    ''' closed at once, so it lasts 0 minutes and leaves no break open.
    ''' </summary>
    Public Sub ADICIONAR_INTERVALO_PADRAO(ByVal CodigoFuncionario50 As String, ByVal CodigoPagina50 As String, ByVal AutoTempoExtra50 As Boolean)
        Dim Agora As Date = DateTime.Now
        Dim Descricao As String = "Assinatura de entrada!"
        Dim CodigoIntervalo50 As String = ADICIONAR_INTERVALO("CINT00", CodigoFuncionario50, Descricao, Descricao, CodigoPagina50, Agora, AutoTempoExtra50, False)
        TERMINAR_INTERVALO_SO_ASSINALAR_COMO_FUNCIONARIO(CodigoIntervalo50, Agora, Descricao, AutoTempoExtra50)
    End Sub

    ''' <summary>
    ''' Closes an open break at DataHoraFim50 and stores its length: the whole minutes from start to
    ''' end, rounded (08:00 to 08:45 gives 45). Returns the break code, or "" when no open break has
    ''' that code.
    ''' </summary>
    Public Function TERMINAR_INTERVALO_SO_ASSINALAR_COMO_FUNCIONARIO(ByVal CodigoIntervalo50 As String, ByVal DataHoraFim50 As DateTime, ByVal DescricaoFinal50 As String, ByVal AutoTempoExtra50 As Boolean) As String
        Dim cn As New OleDbConnection
        Dim cmd As New OleDbCommand
        cn.ConnectionString = String_de_conexao_local
        cn.Open()
        cmd.CommandText = "SELECT DataHoraInicio FROM tb02IntervalosDoFuncionario WHERE CodigoIntervaloDoFuncionario = ? AND FechouIntervalo = ? AND Excluido = ?"
        cmd.CommandType = CommandType.Text : cmd.Connection = cn
        cmd.Parameters.AddWithValue("@Codigo", If(CodigoIntervalo50, String.Empty))
        cmd.Parameters.AddWithValue("@FechouIntervalo", False)
        cmd.Parameters.AddWithValue("@Excluido", False)
        Dim dr As OleDbDataReader = cmd.ExecuteReader()
        If Not dr.Read() Then
            cn.Close()
            Return ""
        End If
        Dim Inicio As Date = CDate(dr(0))
        dr.Close()
        Dim Minutos As Integer = CInt(DataHoraFim50.Subtract(Inicio).TotalMinutes)
        Dim cmd2 As New OleDbCommand
        cmd2.CommandText = "UPDATE tb02IntervalosDoFuncionario SET DataHoraFim = ?, TempoDecorrido = ?, FechouIntervalo = ?, DescricaoFinal = ? WHERE CodigoIntervaloDoFuncionario = ?"
        cmd2.CommandType = CommandType.Text : cmd2.Connection = cn
        cmd2.Parameters.AddWithValue("@DataHoraFim", DataHoraFim50)
        cmd2.Parameters.AddWithValue("@TempoDecorrido", Minutos)
        cmd2.Parameters.AddWithValue("@FechouIntervalo", True)
        cmd2.Parameters.AddWithValue("@DescricaoFinal", If(DescricaoFinal50, String.Empty))
        cmd2.Parameters.AddWithValue("@Codigo", CodigoIntervalo50)
        Dim NumLinhas As Integer = cmd2.ExecuteReader().RecordsAffected
        cn.Close()
        If NumLinhas = 1 Then
            Return CodigoIntervalo50
        Else
            Return ""
        End If
    End Function

    Public Function EXISTE_UM_INTERVALO_ABERTO_DESTE_CARA(ByVal CodigoFuncionario50 As String, ByVal Data50 As Date) As Boolean
        Return BUSCAR_CODIGO_DO_INTERVALO_ABERTO(CodigoFuncionario50, Data50) <> ""
    End Function

    ''' <summary>
    ''' The latest break the employee opened on that day and has not closed, or "" when none.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DO_INTERVALO_ABERTO(ByVal CodigoFuncionario50 As String, ByVal Data50 As Date) As String
        Dim cn As New OleDbConnection
        Dim cmd As New OleDbCommand
        cn.ConnectionString = String_de_conexao_local
        cn.Open()
        cmd.CommandText = "SELECT CodigoIntervaloDoFuncionario FROM tb02IntervalosDoFuncionario" & WHERE_ABERTOS & " ORDER BY Numeracao DESC"
        cmd.CommandType = CommandType.Text : cmd.Connection = cn
        cmd.Parameters.AddWithValue("@CodigoFuncionario", If(CodigoFuncionario50, String.Empty))
        cmd.Parameters.AddWithValue("@DataRegisto", Data50.Date)
        cmd.Parameters.AddWithValue("@FechouIntervalo", False)
        cmd.Parameters.AddWithValue("@Excluido", False)
        Dim dr As OleDbDataReader = cmd.ExecuteReader()
        Dim Codigo As String = ""
        If dr.Read() Then Codigo = dr.GetString(0)
        cn.Close()
        Return Codigo
    End Function

    ''' <summary>
    ''' Loads one break with its employee's name. An unknown code gives an empty instance.
    ''' </summary>
    Public Function BUSCAR_UM_INTERVALO(ByVal CodigoIntervalo50 As String) As IntervalosDoFuncionario
        Dim cn As New OleDbConnection
        Dim cmd As New OleDbCommand
        cn.ConnectionString = String_de_conexao_local
        cn.Open()
        Dim Filds As String = "I.CodigoIntervaloDoFuncionario, I.DataHoraInicio, I.TempoDecorrido, I.DescricaoInicial, F.Nome"
        cmd.CommandText = "SELECT " & Filds & " FROM tb02IntervalosDoFuncionario as I, tb02Funcionarios as F" &
                          " WHERE F.CodigoFuncionario = I.CodigoFuncionario AND I.CodigoIntervaloDoFuncionario = ?"
        cmd.CommandType = CommandType.Text : cmd.Connection = cn
        cmd.Parameters.AddWithValue("@Codigo", If(CodigoIntervalo50, String.Empty))
        Dim dr As OleDbDataReader = cmd.ExecuteReader()
        Dim MyRetorno As New IntervalosDoFuncionario(String_de_conexao_local)
        If dr.Read() Then
            MyRetorno.CodigoIntervalo = dr.GetString(0)
            MyRetorno.DataHoraInicio = CDate(dr(1))
            MyRetorno.TempoDecorrido = CInt(dr(2))
            MyRetorno.DescricaoInicial = dr(3).ToString
            MyRetorno.NomeFuncionario = dr(4).ToString
        End If
        cn.Close()
        Return MyRetorno
    End Function

    ''' <summary>
    ''' Day totals of an employee's breaks that are not deleted. Only the minutes of each break
    ''' beyond its category maximum count as excess: 45 minutes against a maximum of 30 add 15.
    ''' </summary>
    Public Function BUSCAR_TOTAL_DE_TEMPOS_DOS_INTERVALOS(ByVal CodigoFuncionario50 As String, ByVal DataRegisto50 As Date) As IntervaloCalculo
        Dim cn As New OleDbConnection
        Dim cmd As New OleDbCommand
        cn.ConnectionString = String_de_conexao_local
        cn.Open()
        cmd.CommandText = "SELECT TempoDecorrido, TempoMinimo, TempoMaximo FROM tb02IntervalosDoFuncionario WHERE CodigoFuncionario = ? AND DataRegisto = ? AND Excluido = ?"
        cmd.CommandType = CommandType.Text : cmd.Connection = cn
        cmd.Parameters.AddWithValue("@CodigoFuncionario", If(CodigoFuncionario50, String.Empty))
        cmd.Parameters.AddWithValue("@DataRegisto", DataRegisto50.Date)
        cmd.Parameters.AddWithValue("@Excluido", False)
        Dim dr As OleDbDataReader = cmd.ExecuteReader()
        Dim MyRetorno As New IntervaloCalculo(String_de_conexao_local)
        While dr.Read()
            Dim Decorrido As Integer = CInt(dr(0))
            Dim Maximo As Integer = CInt(dr(2))
            MyRetorno.TotalTempoIntervalo += Decorrido
            MyRetorno.TotalTempoMinimo += CInt(dr(1))
            MyRetorno.TotalTempoMaximo += Maximo
            If Decorrido > Maximo Then MyRetorno.TotalExcessoDeIntrvalos += Decorrido - Maximo
        End While
        cn.Close()
        Return MyRetorno
    End Function
End Class
