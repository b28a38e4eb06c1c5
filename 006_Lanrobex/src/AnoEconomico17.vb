' Reads and maintains rows of the tb00AnoEconomico table through OleDb, and one instance serves as
' both the gateway holding the connection string and the record type the queries return. Each
' method opens its own connection from the stored string, runs one SQL statement and closes it, so
' calls share no state beyond that string. ACTUALIZAR_ANO_COMO_PADRAO1 clears Padrao on every row
' before setting it on one, leaving at most one default year, and BUSCAR_ANO_PADRAO checks
' CONTAR_ANOS_PADRAO1 before reading it. EXCLUIR only sets Excluido. The listing methods filter
' those rows out, but the lookup and counting methods still see them.
Imports System.Data.OleDb


Public Class AnoEconomico17

#Region "PROPRIEDADES"
    ''' <summary>
    ''' AnoEc is a String, although the key is read with GetInt32, so the integer is converted on
    ''' assignment; for example, 2024 becomes "2024".
    ''' </summary>
    Public Property AnoEc As String
    Public Property Designacao As String
    Public Property Eh_Padrao As Boolean

    ''' <summary>
    ''' Every record built by the query methods gets this same connection string, so a returned
    ''' object can run queries itself.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
#End Region

    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Public Function ADICIONAR23(Optional ByVal Ano_Economico50 As Integer = Nothing) As Integer

    End Function
    ''' <summary>
    ''' Updates the Designacao of the row keyed by Ano50 and returns True only when exactly one row
    ''' changed. Any other count reaches Return Nothing, which in a Boolean function yields False.
    ''' </summary>
    Public Function ACTUALIZAR(ByVal Ano50 As Integer, ByVal Designacao50 As String) As Boolean

        Dim _OleDbConnection1 As New OleDbConnection
        Dim _OleDbcComando As New OleDbCommand

        _OleDbConnection1.ConnectionString = Me.String_de_conexao_local80
        Dim cDesignacao10 As String
        Dim CamposCriterio10 As String

        ' The designation is bound through the positional ? placeholder, while the year is
        ' concatenated into the text as a number.
        cDesignacao10 = "UPDATE tb00AnoEconomico SET Designacao = ?"

        CamposCriterio10 = " WHERE AnoEconomico = " & Ano50 & ""

        _OleDbConnection1.Open()
        Dim _OleDbDataReaderRetorno As OleDb.OleDbDataReader

        _OleDbcComando.CommandText = cDesignacao10 & CamposCriterio10
        _OleDbcComando.CommandType = CommandType.Text
        _OleDbcComando.Connection = _OleDbConnection1
        ' A Nothing designation is stored as an empty string. OleDb binds parameters by position,
        ' so the name given here is not matched against the SQL.
        _OleDbcComando.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))

        ' ExecuteReader runs the UPDATE here, and its RecordsAffected count decides the return
        ' value.
        _OleDbDataReaderRetorno = _OleDbcComando.ExecuteReader()

        Dim Resultado As Integer = _OleDbDataReaderRetorno.RecordsAffected
        _OleDbConnection1.Close()

        If Resultado = 1 Then
            Return True
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' DESPADRONIZAR_TODOS_ANOS must run first, because clearing the flags after this update would
    ''' also clear the flag just set. If Ano50 has no row, no year ends up marked as default, and
    ''' BUSCAR_ANO_PADRAO then returns -1.
    ''' </summary>
    Public Sub ACTUALIZAR_ANO_COMO_PADRAO1(ByVal Ano50 As Integer)
        Me.DESPADRONIZAR_TODOS_ANOS()

        Dim _OleDbConnection1 As New OleDbConnection
        Dim _OleDbcComando As New OleDbCommand

        _OleDbConnection1.ConnectionString = Me.String_de_conexao_local80
        Dim cDesignacao10 As String

        cDesignacao10 = "UPDATE tb00AnoEconomico SET Padrao = True"

        Dim CamposCriterio10 As String
        CamposCriterio10 = " WHERE AnoEconomico = " & Ano50 & ""

        _OleDbConnection1.Open()
        Dim _OleDbDataReaderRetorno As OleDb.OleDbDataReader

        _OleDbcComando.CommandText = cDesignacao10 & CamposCriterio10
        _OleDbcComando.CommandType = CommandType.Text
        _OleDbcComando.Connection = _OleDbConnection1

        _OleDbDataReaderRetorno = _OleDbcComando.ExecuteReader()

        _OleDbConnection1.Close()

    End Sub

    ''' <summary>
    ''' Soft delete: the row remains but gets Excluido = True. LISTAR_anos_economicos,
    ''' LISTAR_anos_economicos_por_designacao and LISTAR_NOMES stop returning it, while
    ''' BUSCAR_UM_ANO, ESTE_ANO_ECONOMICO_EXISTE and CONTAR_TODOS_ANOS still count or find it.
    ''' </summary>
    Public Function EXCLUIR(ByVal Ano_Economico50 As Integer) As Boolean

        Dim _OleDbConnection1 As New OleDbConnection
        Dim _OleDbcComando As New OleDbCommand

        _OleDbConnection1.ConnectionString = Me.String_de_conexao_local80
        Dim cDesignacao10 As String
        Dim CamposCriterio10 As String

        CamposCriterio10 = " WHERE AnoEconomico = " & Ano_Economico50 & ""
        cDesignacao10 = "UPDATE tb00AnoEconomico SET Excluido = True" & CamposCriterio10 & ""

        _OleDbConnection1.Open()
        Dim _OleDbDataReaderRetorno As OleDb.OleDbDataReader

        _OleDbcComando.CommandText = cDesignacao10
        _OleDbcComando.CommandType = CommandType.Text
        _OleDbcComando.Connection = _OleDbConnection1

        _OleDbDataReaderRetorno = _OleDbcComando.ExecuteReader()

        Dim Resultado As Integer = _OleDbDataReaderRetorno.RecordsAffected
        _OleDbConnection1.Close()

        If Resultado = 1 Then
            Return True
        End If


        ' False is returned when no row changed.
        Return False

    End Function

    ''' <summary>
    ''' Clears Padrao on every row, since there is no WHERE clause. Within this class it is called
    ''' only by ACTUALIZAR_ANO_COMO_PADRAO1, before that method sets the new default.
    ''' </summary>
    Private Sub DESPADRONIZAR_TODOS_ANOS()

        Dim _OleDbConnection1 As New OleDbConnection
        Dim _OleDbcComando As New OleDbCommand

        _OleDbConnection1.ConnectionString = Me.String_de_conexao_local80
        Dim cDesignacao10 As String

        cDesignacao10 = "UPDATE tb00AnoEconomico SET Padrao = False"

        _OleDbConnection1.Open()
        Dim _OleDbDataReaderRetorno As OleDb.OleDbDataReader

        _OleDbcComando.CommandText = cDesignacao10
        _OleDbcComando.CommandType = CommandType.Text
        _OleDbcComando.Connection = _OleDbConnection1

        _OleDbDataReaderRetorno = _OleDbcComando.ExecuteReader()

        _OleDbConnection1.Close()

    End Sub

    ''' <summary>
    ''' Returns a new record filled from the row keyed by Ano50, whether or not it is marked
    ''' Excluido. The first row is read directly without checking Read, so callers need the year to
    ''' exist, which ESTE_ANO_ECONOMICO_EXISTE can confirm beforehand.
    ''' </summary>
    Public Function BUSCAR_UM_ANO(ByVal Ano50 As Integer) As AnoEconomico17

        Dim _OleDbConnection As New OleDbConnection
        Dim _OleDbcComando As New OleDbCommand

        _OleDbConnection.ConnectionString = Me.String_de_conexao_local80

        Dim _CamposRetornar As String
        ' This column order fixes the ordinals used by the Get calls below: 0 is the key, 1 the
        ' designation and 2 the default flag.
        _CamposRetornar = "AnoEconomico, Designacao, Padrao"

        Dim _CamposCriterio As String
        _CamposCriterio = " WHERE AnoEconomico = " & Ano50 & ""
        _CamposCriterio = "SELECT " & _CamposRetornar & " FROM tb00AnoEconomico" & " " & _CamposCriterio & ""

        _OleDbConnection.Open()
        Try

            _OleDbcComando.CommandText = _CamposCriterio
            _OleDbcComando.CommandType = CommandType.Text
            _OleDbcComando.Connection = _OleDbConnection

            Dim _OleDbDataReaderRetorno As OleDb.OleDbDataReader = _OleDbcComando.ExecuteReader()
            _OleDbDataReaderRetorno.Read()

            Dim Fornecedor As New AnoEconomico17(Me.String_de_conexao_local80)

            Fornecedor.AnoEc = _OleDbDataReaderRetorno.GetInt32(0)
            Fornecedor.Designacao = _OleDbDataReaderRetorno.GetString(1)
            Fornecedor.Eh_Padrao = _OleDbDataReaderRetorno.GetBoolean(2)

            Return Fornecedor
        Finally
            _OleDbConnection.Close()
        End Try

    End Function

    ''' <summary>
    ''' Returns the key of a row with Padrao = True, or -1 when CONTAR_ANOS_PADRAO1 finds none. If
    ''' several rows are flagged, whichever row the reader yields first is returned, because the
    ''' query has no ORDER BY.
    ''' </summary>
    Public Function BUSCAR_ANO_PADRAO() As Integer
        If Me.CONTAR_ANOS_PADRAO1 > 0 Then

            Dim _OleDbConnection As New OleDbConnection
            Dim _OleDbcComando As New OleDbCommand

            _OleDbConnection.ConnectionString = Me.String_de_conexao_local80

            Dim _CamposRetornar As String = Nothing
            ' This string already holds the FROM and WHERE clauses, so the criterion pieces below
            ' add only empty text and the command is just SELECT plus this string.
            _CamposRetornar = "AnoEconomico FROM tb00AnoEconomico WHERE Padrao = True"

            Dim _CamposCriterio As String
            Dim _CamposCriterio00 As String
            _CamposCriterio00 = ""
            _CamposCriterio = _CamposCriterio00 & ""
            _CamposCriterio = "SELECT " & _CamposRetornar & _CamposCriterio

            _OleDbConnection.Open()

            _OleDbcComando.CommandText = _CamposCriterio
            _OleDbcComando.CommandType = CommandType.Text
            _OleDbcComando.Connection = _OleDbConnection

            Dim _OleDbDataReaderRetorno As OleDb.OleDbDataReader = _OleDbcComando.ExecuteReader()
            _OleDbDataReaderRetorno.Read()

            Dim AnoEconomicoDiferente As Integer

            AnoEconomicoDiferente = _OleDbDataReaderRetorno.GetInt32(0)

            _OleDbConnection.Close()

            Return AnoEconomicoDiferente

        Else
            Me.ADICIONAR23(Now.Year)
            ' -1 tells the caller that no row currently has Padrao = True.
            Return -1
        End If
    End Function

    ''' <summary>
    ''' Counts rows flagged as default, including rows with Excluido = True. The COUNT value comes
    ''' back as an object and is converted to Integer on assignment.
    ''' </summary>
    Public Function CONTAR_ANOS_PADRAO1() As Integer

        Dim _OleDbConnection1 As New OleDbConnection
        Dim _OleDbcComando As New OleDbCommand

        _OleDbConnection1.ConnectionString = Me.String_de_conexao_local80

        Dim _CamposSumarizar As String = Nothing
        _CamposSumarizar = "SELECT COUNT(AnoEconomico) FROM tb00AnoEconomico WHERE Padrao = True"

        _OleDbConnection1.Open()

        _OleDbcComando.CommandText = _CamposSumarizar
        _OleDbcComando.CommandType = CommandType.Text
        _OleDbcComando.Connection = _OleDbConnection1

        Dim _resultadoBaixo As OleDbDataReader = _OleDbcComando.ExecuteReader()
        _resultadoBaixo.Read()

        Dim Resultado As Integer = _resultadoBaixo(0)

        _OleDbConnection1.Close()
        Return Resultado

    End Function

    ''' <summary>
    ''' Returns True when at least one row has this key, whether or not it was soft-deleted. A count
    ''' of 0 gives False, and 1 or more gives True.
    ''' </summary>
    Public Function ESTE_ANO_ECONOMICO_EXISTE(ByVal AnoEconomico80 As Integer) As Boolean

        Dim _OleDbConnection1 As New OleDbConnection
        Dim _OleDbcComando As New OleDbCommand

        _OleDbConnection1.ConnectionString = Me.String_de_conexao_local80

        Dim _CamposRetornar As String = Nothing
        Dim _CamposCriterio As String = Nothing

        _CamposCriterio = " WHERE AnoEconomico = " & AnoEconomico80 & ""
        _CamposRetornar = "SELECT COUNT(AnoEconomico) FROM tb00AnoEconomico" & _CamposCriterio & ""

        _OleDbConnection1.Open()

        _OleDbcComando.CommandText = _CamposRetornar
        _OleDbcComando.CommandType = CommandType.Text
        _OleDbcComando.Connection = _OleDbConnection1

        Dim _resultadoBaixo As OleDbDataReader = _OleDbcComando.ExecuteReader()
        _resultadoBaixo.Read()

        Dim Resultado As Integer = _resultadoBaixo(0)

        _OleDbConnection1.Close()

        If Resultado >= 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Counts every row, soft-deleted ones included, so the result can exceed the number of records
    ''' LISTAR_anos_economicos returns.
    ''' </summary>
    Public Function CONTAR_TODOS_ANOS() As Integer

        Dim _OleDbConnection1 As New OleDbConnection
        Dim _OleDbcComando As New OleDbCommand

        _OleDbConnection1.ConnectionString = Me.String_de_conexao_local80

        Dim _CamposSumarizar As String = Nothing
        _CamposSumarizar = "SELECT COUNT(AnoEconomico) FROM tb00AnoEconomico"

        _OleDbConnection1.Open()

        _OleDbcComando.CommandText = _CamposSumarizar
        _OleDbcComando.CommandType = CommandType.Text
        _OleDbcComando.Connection = _OleDbConnection1

        Dim _resultadoBaixo As OleDbDataReader = _OleDbcComando.ExecuteReader()
        _resultadoBaixo.Read()

        Dim Resultado As Integer = _resultadoBaixo(0)

        _OleDbConnection1.Close()
        Return Resultado

    End Function

    ''' <summary>
    ''' Builds one record per non-deleted row in ascending key order. An empty result gives an empty
    ''' list rather than Nothing.
    ''' </summary>
    Public Function LISTAR_anos_economicos() As List(Of AnoEconomico17)

        Dim _OleDbConnection As New OleDbConnection
        Dim _OleDbcComando As New OleDbCommand

        _OleDbConnection.ConnectionString = Me.String_de_conexao_local80

        Dim _CamposRetornar As String
        _CamposRetornar = "SELECT AnoEconomico, Designacao, Padrao FROM tb00AnoEconomico where Excluido = False ORDER BY AnoEconomico"

        _CamposRetornar = _CamposRetornar & ""

        _OleDbConnection.Open()

        _OleDbcComando.CommandText = _CamposRetornar
        _OleDbcComando.CommandType = CommandType.Text
        _OleDbcComando.Connection = _OleDbConnection

        Dim _OleDbDataReaderRetorno As OleDb.OleDbDataReader = _OleDbcComando.ExecuteReader()
        Dim _Lista As New List(Of AnoEconomico17)

        While _OleDbDataReaderRetorno.Read()
            Dim Fornecedor As New AnoEconomico17(Me.String_de_conexao_local80)

            Fornecedor.AnoEc = _OleDbDataReaderRetorno.GetInt32(0)
            Fornecedor.Designacao = _OleDbDataReaderRetorno.GetString(1)
            Fornecedor.Eh_Padrao = _OleDbDataReaderRetorno.GetBoolean(2)

            _Lista.Add(Fornecedor)

        End While

        _OleDbConnection.Close()

        Return _Lista

    End Function
    ''' <summary>
    ''' Works like LISTAR_anos_economicos, but keeps only rows whose Designacao contains the
    ''' argument. The argument is wrapped in % wildcards, so "ano" becomes "%ano%", and Nothing
    ''' concatenates as an empty string, giving "%%", which matches any non-null designation.
    ''' </summary>
    Public Function LISTAR_anos_economicos_por_designacao(ByVal Nome_do_Banco50 As String) As List(Of AnoEconomico17)
        Dim _OleDbConnection As New OleDbConnection
        Dim _OleDbcComando As New OleDbCommand

        _OleDbConnection.ConnectionString = Me.String_de_conexao_local80

        Dim _CamposRetornar As String
        _CamposRetornar = "SELECT AnoEconomico, Designacao, Padrao FROM tb00AnoEconomico where Excluido = False and Designacao LIKE ? ORDER BY AnoEconomico"

        _CamposRetornar = _CamposRetornar & ""

        _OleDbConnection.Open()

        _OleDbcComando.CommandText = _CamposRetornar
        _OleDbcComando.CommandType = CommandType.Text
        _OleDbcComando.Connection = _OleDbConnection
        _OleDbcComando.Parameters.AddWithValue("@Designacao", "%" & Nome_do_Banco50 & "%")

        Dim _OleDbDataReaderRetorno As OleDb.OleDbDataReader = _OleDbcComando.ExecuteReader()
        Dim _Lista As New List(Of AnoEconomico17)

        While _OleDbDataReaderRetorno.Read()
            Dim Fornecedor As New AnoEconomico17(Me.String_de_conexao_local80)

            Fornecedor.AnoEc = _OleDbDataReaderRetorno.GetInt32(0)
            Fornecedor.Designacao = _OleDbDataReaderRetorno.GetString(1)
            Fornecedor.Eh_Padrao = _OleDbDataReaderRetorno.GetBoolean(2)

            _Lista.Add(Fornecedor)

        End While

        _OleDbConnection.Close()

        Return _Lista

    End Function
    ''' <summary>
    ''' Returns only the AnoEconomico keys of non-deleted rows, as integers in ascending order.
    ''' </summary>
    Public Function LISTAR_NOMES() As List(Of Integer)

        Dim _OleDbConnection As New OleDbConnection
        Dim _OleDbcComando As New OleDbCommand

        _OleDbConnection.ConnectionString = Me.String_de_conexao_local80

        Dim _CamposRetornar As String
        _CamposRetornar = "SELECT AnoEconomico FROM tb00AnoEconomico where Excluido = False ORDER BY AnoEconomico"

        _CamposRetornar = _CamposRetornar & ""

        _OleDbConnection.Open()

        _OleDbcComando.CommandText = _CamposRetornar
        _OleDbcComando.CommandType = CommandType.Text
        _OleDbcComando.Connection = _OleDbConnection

        Dim _OleDbDataReaderRetorno As OleDb.OleDbDataReader = _OleDbcComando.ExecuteReader()
        Dim _Lista As New List(Of Integer)

        While _OleDbDataReaderRetorno.Read()

            _Lista.Add(_OleDbDataReaderRetorno.GetInt32(0))

        End While

        _OleDbConnection.Close()

        Return _Lista

    End Function

End Class
