''' <summary>
''' Represents one absence entry from the employee signature book and also loads such entries. An
''' instance built with a connection string acts as the loader. Lista_de_Faltas_deste_Funcionario
''' selects one employee's absence rows for a month and year from tb02AssinaturaFuncionarios and
''' turns each row into a new instance carrying the same connection string. Columns are read by
''' position, so the SELECT column order and the reader indexes must stay in step.
''' </summary>
Public Class FuncionarioListaDeFaltas07

    Public Property Nº As String
    Public Property Id_Pag As String
    Public Property Data_Falta As String
    Public Property Username As String
    Public Property UsernameSsinante As String
    Public Property EstadoPT As String
    Public Property EstadoJustificadoEN As String
    Public Property DescricaoDaFalta As String
    Public Property ComentarioJustificacao As String
    Public Property FaltaJustificada As Boolean
    Public Property JustificacaoSolicitada As Boolean
    Public Property JustificacaoSolicitadaDescricao As String
    Public Property JustificacaoSolicitadaData As Date
    Public Property JustificaoVistaDA As Boolean
    Public Property JustificaoVistaDADescricao As String
    Public Property JustificaoVistaDAData As Date
    Public Property JustificaoVistaDG As Boolean
    Public Property JustificaoVistaDGDescricao As String
    Public Property JustificaoVistaDGData As Date
    Public Property NumeroDoDespachoDeJustificacao As String
    Public Property HoraEntrada As Integer
    Public Property HoraSaida As Integer
    Public Property MinutoEntrada As Integer
    Public Property MinutoSaida As Integer
    Public Property Assinoutrada As Boolean
    Public Property AssinouSaida As Boolean
    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50

    End Sub
    ''' <summary>
    ''' Returns an empty list when nothing matches. The Finally block closes the connection and
    ''' reader whether reading succeeds or throws.
    ''' </summary>
    Public Function Lista_de_Faltas_deste_Funcionario(ByVal Cod_Func50 As String, ByVal Mes50 As Integer, ByVal Ano50 As Integer) As List(Of FuncionarioListaDeFaltas07)
        Dim Nova_Conecxao As New System.Data.OleDb.OleDbConnection
        Dim Comando As New System.Data.OleDb.OleDbCommand
        Nova_Conecxao.ConnectionString = String_de_conexao_local80

        Nova_Conecxao.Open()


        Dim Parte00, Parte11, Parte22, Parte33, Parte44, Parte55, Parte66, Parte77, Parte88 As String

        Dim SQL55 As String


        Dim Sql As String
        ' OLE DB binds parameters by position, so this single ? receives the one value added
        ' below; the name given there does not matter to the provider.
        Sql = "CodigoFuncionario = ?"

        ' Month and year are Integers concatenated into the SQL text, so Mes50 = 3 yields
        ' MONTH(DataRegisto) = 3 with no parameter involved.
        Dim FiltroMesAno66 As String = " and MONTH(DataRegisto) = " & Mes50 & " and YEAR(DataRegisto) = " & Ano50 & ""
        ' Only rows whose Assinatura holds either absence marker count as absences.
        Dim Filtro99 As String = " and (Assinatura = 'Faltoso' or Assinatura = 'F')"


        SQL55 = Sql + FiltroMesAno66 + Filtro99


        ' Each fragment except the last ends with a comma, so plain concatenation yields a valid
        ' list such as "DataRegisto,Username". The 25 columns map to reader indexes 0 to 24 in
        ' exactly this order.
        Parte00 = "CodigoPaginaLivro, CodigoFuncionario, Assinatura, DataRegisto,"
        Parte11 = "Username, FaltaJustificada, ComentarioJustificacao, HoraEntrada,"
        Parte22 = "MinutoEntrada, HoraSaida, MinutoSaida, UsernameDoAssinante,"
        Parte33 = "AssinouNaEntrada, AssinouNaSaida, DescricaoDaFalta, JustificacaoSolicitada,"
        Parte44 = "JustificacaoSolicitadaDescricao, JustificacaoSolicitadaData, JustificacaoAtendidaAvalDoDa, JustificacaoAtendidaAvalDoDaDescricao,"
        Parte55 = "JustificacaoAtendidaAvalDoDaData, JustificacaoAtendidaAvalDoDg, JustificacaoAtendidaAvalDoDgDescricao, JustificacaoAtendidaAvalDoDgData,"
        Parte66 = "NumeroDoDespachoDejustificacaoDg"



        Parte77 = Parte00 + Parte11 + Parte22 + Parte33 + Parte44 + Parte55 + Parte66

        Parte88 = "SELECT " + Parte77 + " FROM tb02AssinaturaFuncionarios WHERE " + SQL55 + ""
        Comando.CommandText = Parte88
        Comando.CommandType = CommandType.Text
        Comando.Connection = Nova_Conecxao
        ' A Nothing employee code is bound as an empty string instead.
        Comando.Parameters.AddWithValue("@CodigoFuncionario", If(Cod_Func50, ""))


        Dim Leitor_de_Pagina As OleDb.OleDbDataReader = Nothing
        Try
        Leitor_de_Pagina = Comando.ExecuteReader

        Dim ListaCompleta99 As New List(Of FuncionarioListaDeFaltas07)
        Dim Controlador_de_Loup As Integer = 0

        Do While Leitor_de_Pagina.Read = True

            Controlador_de_Loup = Controlador_de_Loup + 1
            Dim Novo_funcionario As New FuncionarioListaDeFaltas07(String_de_conexao_local80)
            ' One-based running counter stored as text, so the third row read gets "3".
            Novo_funcionario.Nº = Controlador_de_Loup
            ' Indexes 0 to 14 are assigned without SemNulo, so those columns must hold values; a
            ' DBNull there raises a cast exception.
            Novo_funcionario.Id_Pag = Leitor_de_Pagina(0)
            Dim Codigo55 As String = Leitor_de_Pagina(1)
            Dim E_A_S66 As String = Leitor_de_Pagina(2)
            Novo_funcionario.Data_Falta = Leitor_de_Pagina(3)
            Novo_funcionario.Username = Leitor_de_Pagina(4)

            Novo_funcionario.FaltaJustificada = Leitor_de_Pagina(5)
            Novo_funcionario.ComentarioJustificacao = SemNulo(Leitor_de_Pagina(6))
            Novo_funcionario.HoraEntrada = Leitor_de_Pagina(7)
            Novo_funcionario.MinutoEntrada = Leitor_de_Pagina(8)
            Novo_funcionario.HoraSaida = Leitor_de_Pagina(9)
            Novo_funcionario.MinutoSaida = Leitor_de_Pagina(10)

            Novo_funcionario.UsernameSsinante = Leitor_de_Pagina(11)
            Novo_funcionario.Assinoutrada = Leitor_de_Pagina(12)
            Novo_funcionario.AssinouSaida = Leitor_de_Pagina(13)
            Novo_funcionario.DescricaoDaFalta = Leitor_de_Pagina(14)
            ' For nullable columns SemNulo yields Nothing, which becomes False for the Boolean
            ' properties, the default Date for the date properties and Nothing for strings.
            Novo_funcionario.JustificacaoSolicitada = SemNulo(Leitor_de_Pagina(15))
            Novo_funcionario.JustificacaoSolicitadaDescricao = SemNulo(Leitor_de_Pagina(16))
            Novo_funcionario.JustificacaoSolicitadaData = SemNulo(Leitor_de_Pagina(17))
            Novo_funcionario.JustificaoVistaDA = SemNulo(Leitor_de_Pagina(18))
            Novo_funcionario.JustificaoVistaDADescricao = SemNulo(Leitor_de_Pagina(19))
            Novo_funcionario.JustificaoVistaDAData = SemNulo(Leitor_de_Pagina(20))
            Novo_funcionario.JustificaoVistaDG = SemNulo(Leitor_de_Pagina(21))
            Novo_funcionario.JustificaoVistaDGDescricao = SemNulo(Leitor_de_Pagina(22))
            Novo_funcionario.JustificaoVistaDGData = SemNulo(Leitor_de_Pagina(23))
            Novo_funcionario.NumeroDoDespachoDeJustificacao = SemNulo(Leitor_de_Pagina(24))
            ' The Boolean is converted to its text form, "True" or "False", while EstadoPT below
            ' holds the Portuguese label.
            Novo_funcionario.EstadoJustificadoEN = Novo_funcionario.FaltaJustificada
            If Novo_funcionario.FaltaJustificada = True Then
                Novo_funcionario.EstadoPT = "Justificada"
            Else
                Novo_funcionario.EstadoPT = "Não justificada"
            End If

            ListaCompleta99.Add(Novo_funcionario)
        Loop
        Return ListaCompleta99
        Finally
            ' The reader is still Nothing if ExecuteReader threw, hence the check before closing
            ' it.
            If Leitor_de_Pagina IsNot Nothing Then Leitor_de_Pagina.Close()
            Nova_Conecxao.Close()
        End Try
    End Function

    ''' <summary>
    ''' Maps a database DBNull to Nothing and returns any other value unchanged, so the caller's
    ''' assignment applies the VB default for the target type.
    ''' </summary>
    Private Shared Function SemNulo(ByVal Valor As Object) As Object
        If IsDBNull(Valor) Then Return Nothing
        Return Valor
    End Function

End Class
