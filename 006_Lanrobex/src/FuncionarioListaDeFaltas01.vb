' Loads absence records for employees from the tb02AssinaturaFuncionarios table through OleDb and
' turns each record into an object with display-ready status text. BUSCAR_UMA_ASSINATURA reads
' every column of one record, chosen by page code and employee code, and derives the Portuguese
' status fields from its boolean flags. LISTAR_FALTAS_POR_JUSTIFICAR finds the keys of the
' matching absences for a month and year, then calls BUSCAR_UMA_ASSINATURA once per key and
' numbers the results in read order. QUANTOS_PEDIDOS counts the requests still waiting for the DA
' flag. All three methods use the connection string that was passed to the constructor.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.Data.OleDb

Public Class FuncionarioListaDeFaltas01
    Public Property Nº As String
    Public Property Id_Pag As String
    Public Property CodigoFuncionario As String
    Public Property Data_Falta As String
    Public Property Username As String
    Public Property UsernameSsinante As String
    Public Property EstadoPT As String
    Public Property EstadoPT2 As String
    Public Property EstadoJustificadoEN As String
    Public Property DescricaoDaFalta As String
    '---------------------------
    Public Property ComentarioJustificacao As String
    Public Property FaltaJustificada As Boolean
    Public Property JustificacaoSolicitada As Boolean
    Public Property JustificacaoSolicitadaDescricao As String
    Public Property JustificacaoSolicitadaData As DateTime
    Public Property JustificaoVistaDA As Boolean
    Public Property JustificaoVistaDADescricao As String
    Public Property JustificaoVistaDAData As DateTime
    Public Property JustificaoVistaDG As Boolean
    Public Property JustificaoVistaDGDescricao As String
    Public Property JustificaoVistaDGData As DateTime
    Public Property NumeroDoDespachoDeJustificacao As String
    '---------------------------
    Public Property HoraEntrada As Integer
    Public Property HoraSaida As Integer
    Public Property MinutoEntrada As Integer
    Public Property MinutoSaida As Integer
    '--------------------------------------
    Public Property Assinoutrada As Boolean
    Public Property AssinouSaida As Boolean
    '-----------------------------------
    Private Property String_de_conexao_local80 As String
    Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' The arguments come employee first, then page, but the query needs them in the opposite
    ''' order. The lookup takes only the first row that Read returns.
    ''' </summary>
    Function BUSCAR_UMA_ASSINATURA(Cod_Func50 As String, CodigoLivro50 As String) As FuncionarioListaDeFaltas01
        Dim Conn As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Dim SQL_selecao_de_dados As String
        Dim Condicao As String
        Dim SQL_Tabela As String
        '----CONDICIO
        Condicao = "CodigoPaginaLivro = ? and CodigoFuncionario = ?"
        '-----SQL_Colunas
        Dim SQL_Colunas01 As String = "CodigoPaginaLivro, CodigoFuncionario, Assinatura, DataRegisto,"
        Dim SQL_Colunas02 As String = "Username, FaltaJustificada, ComentarioJustificacao, HoraEntrada,"
        Dim SQL_Colunas03 As String = "MinutoEntrada, HoraSaida, MinutoSaida, UsernameDoAssinante,"
        Dim SQL_Colunas04 As String = "AssinouNaEntrada, AssinouNaSaida, DescricaoDaFalta, JustificacaoSolicitada,"
        Dim SQL_Colunas05 As String = "JustificacaoSolicitadaDescricao, JustificacaoSolicitadaData, JustificacaoAtendidaAvalDoDa, JustificacaoAtendidaAvalDoDaDescricao,"
        Dim SQL_Colunas06 As String = "JustificacaoAtendidaAvalDoDaData, JustificacaoAtendidaAvalDoDg, JustificacaoAtendidaAvalDoDgDescricao, JustificacaoAtendidaAvalDoDgData,"
        Dim SQL_Colunas07 As String = "NumeroDoDespachoDejustificacaoDg"
        SQL_Tabela = SQL_Colunas01 & SQL_Colunas02 & SQL_Colunas03 & SQL_Colunas04 & SQL_Colunas05 & SQL_Colunas06 & SQL_Colunas07
        SQL_selecao_de_dados = "SELECT " & SQL_Tabela & " FROM tb02AssinaturaFuncionarios WHERE " & Condicao & ""
        Cmd.CommandText = SQL_selecao_de_dados
        ' A Nothing argument is sent as an empty string rather than as a null parameter.
        Cmd.Parameters.AddWithValue("@CodigoPaginaLivro", If(CodigoLivro50, ""))
        Cmd.Parameters.AddWithValue("@CodigoFuncionario", If(Cod_Func50, ""))
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        Try
        Dim Reader As OleDbDataReader = Cmd.ExecuteReader()
        Reader.Read()
        Dim Entidade As New FuncionarioListaDeFaltas01(String_de_conexao_local80)
        '-----
        Entidade.Nº = 1
        ' The reader is read by column index, so these indexes must follow the order of the column
        ' list built above. For example, index 5 is FaltaJustificada and index 24 is
        ' NumeroDoDespachoDejustificacaoDg.
        Entidade.Id_Pag = Reader(0)
        Entidade.CodigoFuncionario = Reader(1)
        Dim Estado As String = Reader(2)
        'Se alguém quiser elaborar o estado em vez da assinatura, tenho que alterar as tabelas e por causa do tempo que temos disponivel tomei esta estratégia
        Entidade.Data_Falta = Reader(3)
        Entidade.Username = Reader(4)
        '----------------------------------
        Entidade.FaltaJustificada = Reader(5)
        Entidade.ComentarioJustificacao = Reader(6)
        '-----------------------
        Entidade.HoraEntrada = Reader(7)
        Entidade.MinutoEntrada = Reader(8)
        Entidade.HoraSaida = Reader(9)
        Entidade.MinutoSaida = Reader(10)
        '-------------------
        Entidade.UsernameSsinante = Reader(11)
        Entidade.Assinoutrada = Reader(12)
        Entidade.AssinouSaida = Reader(13)
        '--------
        Entidade.DescricaoDaFalta = Reader(14)
        Entidade.JustificacaoSolicitada = Reader(15)
        Entidade.JustificacaoSolicitadaDescricao = Reader(16)
        Entidade.JustificacaoSolicitadaData = Reader(17)
        Entidade.JustificaoVistaDA = Reader(18)
        Entidade.JustificaoVistaDADescricao = Reader(19)
        Entidade.JustificaoVistaDAData = Reader(20)
        Entidade.JustificaoVistaDG = Reader(21)
        Entidade.JustificaoVistaDGDescricao = Reader(22)
        Entidade.JustificaoVistaDGData = Reader(23)
        Entidade.NumeroDoDespachoDeJustificacao = Reader(24)
        '--------
        Entidade.EstadoJustificadoEN = Entidade.FaltaJustificada
        ' When a stage's flag is False, its description is cleared, so a stored description is
        ' shown only for stages whose flag is set.
        If Entidade.JustificaoVistaDA = False Then Entidade.JustificaoVistaDADescricao = ""
        If Entidade.JustificaoVistaDG = False Then Entidade.JustificaoVistaDGDescricao = ""
        If Entidade.JustificacaoSolicitada = False Then Entidade.JustificacaoSolicitadaDescricao = ""
        If Entidade.FaltaJustificada Then
            Entidade.EstadoPT = "Justificada"
        Else
            Entidade.EstadoPT = "Não justificada"
        End If
        ' The request flag is checked first, then the DA flag, then the justified flag. The DG
        ' flag plays no part here. For example, requested = True, DA seen = True and justified =
        ' False gives "Indeferido". Requested = True with DA seen = False gives "Aguardando"
        ' whatever the other values are.
        If Entidade.JustificacaoSolicitada Then
            If Entidade.JustificaoVistaDA Then
                If Entidade.FaltaJustificada Then
                    Entidade.EstadoPT2 = "Deferido"
                Else
                    Entidade.EstadoPT2 = "Indeferido"
                End If
            Else
                Entidade.EstadoPT2 = "Aguardando"
            End If
        Else
            Entidade.EstadoPT2 = "Não Justificada"
        End If
        Return Entidade
        Finally
            Conn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Returns one fully loaded object per absence found, numbered 1, 2, 3 and so on in the order
    ''' the database returns the rows.
    ''' </summary>
    Function LISTAR_FALTAS_POR_JUSTIFICAR(Cod_Func50 As String, Mes50 As Integer, Ano50 As Integer, SoAsComJustificacaoPendente50 As Boolean) As List(Of FuncionarioListaDeFaltas01)
        Dim Conn As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Dim SQL_selecao_de_dados As String
        Dim Condicao As String
        Dim Condicao01 As String
        Dim Condicao02 As String
        Dim Condicao03 As String
        Dim SQL_Tabela As String
        '-----SQL_Colunas
        Dim SQL_Colunas01 As String = "CodigoPaginaLivro, CodigoFuncionario"
        '-----CONDICIO
        Condicao01 = "MONTH(DataRegisto) = " & Mes50 & " and YEAR(DataRegisto) = " & Ano50 & ""
        Condicao02 = " AND CodigoFuncionario = ?"
        ' An absence is a row whose Assinatura value is either 'Faltoso' or 'F'.
        Condicao03 = " and (Assinatura = 'Faltoso' or Assinatura = 'F')"
        ' UCase turns the Boolean into "TRUE" or "FALSE", which converts back to the same Boolean
        ' in this If. When the argument is True, only absences with JustificacaoSolicitada set are
        ' kept.
        If UCase(SoAsComJustificacaoPendente50) Then
            Condicao03 = " and ((Assinatura = 'Faltoso' or Assinatura = 'F') AND JustificacaoSolicitada = True)"
        End If
        If UCase(Cod_Func50) = "TODOS" Then Condicao02 = ""
        Condicao = Condicao01 & "" & Condicao02 & "" & Condicao03 & ""
        SQL_Tabela = SQL_Colunas01
        '--
        SQL_selecao_de_dados = "SELECT " & SQL_Tabela & " FROM tb02AssinaturaFuncionarios WHERE " & Condicao & ""
        Cmd.CommandText = SQL_selecao_de_dados
        ' The parameter is added only when the employee placeholder is present. This keeps the
        ' number of parameters equal to the number of ? marks.
        If Condicao02 <> "" Then Cmd.Parameters.AddWithValue("@CodigoFuncionario", If(Cod_Func50, ""))
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        Try
        Dim Reader As OleDbDataReader = Cmd.ExecuteReader()
        '-------
        Dim Entidade As New List(Of FuncionarioListaDeFaltas01)

        Dim Conteudo01 As String
        Dim Conteudo02 As String
        Dim ContadorDeRegistos As Integer

        ContadorDeRegistos = 0
        ' The outer reader is still open while each BUSCAR_UMA_ASSINATURA call opens and closes
        ' its own connection for the full row.
        While Reader.Read()
            ContadorDeRegistos = ContadorDeRegistos + 1
            Conteudo01 = Reader(0)
            Conteudo02 = Reader(1)
            Dim LinhaDaTabela As New FuncionarioListaDeFaltas01(String_de_conexao_local80)
            ' The call passes the employee code and then the page code, which matches
            ' BUSCAR_UMA_ASSINATURA's parameter order. The object created on the line before is
            ' replaced by the one this call returns.
            LinhaDaTabela = BUSCAR_UMA_ASSINATURA(Conteudo02, Conteudo01)
            ' Overwrites the "1" set by the lookup. With three matching rows, the list holds Nº
            ' "1", "2" and "3".
            LinhaDaTabela.Nº = ContadorDeRegistos
            Entidade.Add(LinhaDaTabela)
        End While
        Return Entidade
        Finally
            Conn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Counts the absences in the given month and year where a justification was requested but the
    ''' DA flag is still False, meaning the requests not yet seen at that stage.
    ''' </summary>
    Function QUANTOS_PEDIDOS(Mes50 As Integer, Ano50 As Integer) As Integer
        Dim Conn As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Dim SQL_selecao_de_dados As String
        Dim Condicao As String
        Dim Condicao01 As String
        Dim Condicao02 As String
        Dim SQL_Tabela As String
        '-----SQL_Colunas
        Dim SQL_Colunas01 As String = "CodigoPaginaLivro, CodigoFuncionario"
        '-----CONDICIO
        Condicao01 = "MONTH(DataRegisto) = " & Mes50 & " and YEAR(DataRegisto) = " & Ano50 & ""
        Condicao02 = " and ((Assinatura = 'Faltoso' or Assinatura = 'F') AND (JustificacaoSolicitada = True and JustificacaoAtendidaAvalDoDa = False))"
        Condicao = Condicao01 & "" & Condicao02 & ""
        SQL_Tabela = SQL_Colunas01
        '--
        SQL_selecao_de_dados = "SELECT COUNT(CodigoFuncionario) FROM tb02AssinaturaFuncionarios WHERE " & Condicao & ""
        Cmd.CommandText = SQL_selecao_de_dados
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        Dim Reader As OleDbDataReader = Cmd.ExecuteReader()
        '-------
        Reader.Read()
        Dim Conteudo01 As Integer = Reader(0)
        ' The connection is closed only after the count has been read, because the value comes
        ' from the open reader.
        Conn.Close()
        Return Conteudo01
    End Function
End Class
