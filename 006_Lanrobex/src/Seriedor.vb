' Reads, over OLE DB, the three series codes (application, manual, integrated) that table
' tb100TiposDocAGT stores per document type, and checks whether any of them still holds the
' placeholder 'Vazio'. Each shared function opens its own connection from the given connection
' string, runs one query, reads the first row and closes the connection. No state is shared
' between calls, so they can be made in any order. Lookups for a single type bind the type code as
' a positional '?' parameter.
Imports System.Data.OleDb

Public Class Seriedor

    Public Serie_da_aplicacao As String
    Public Serie_Manual As String
    Public Serie_Integrada As String
    ''' <summary>
    ''' True only when none of the three codes equals "VAZIO" after upper-casing.
    ''' </summary>
    Public Todas_series_em_dia As Boolean

    ''' <summary>
    ''' Fills a new instance from the first row for the type. If no row matches, Read returns False
    ''' and GetString throws, but the Finally still closes the connection.
    ''' </summary>
    Public Shared Function BUSCAR_INFORMACAO_SERIAL_DE_UM_TIPO_DE_DOCUMENTO(ByVal StConexao80 As String, ByVal IdTipoDoc50 As String) As Seriedor

        Dim rs As OleDbDataReader
        Dim Cnn1 As New OleDbConnection
        Dim Cmd1 As New OleDbCommand
        Dim StSQLCampos, StSQLfiltro As String
        Dim StSQLTabelas As String
        Dim StSQL As String
        Dim Slista As Seriedor
        Cnn1.ConnectionString = StConexao80
        Cnn1.Open()
        StSQLCampos = "CodigoSerieAplicacao, CodigoSerieManual, CodigoSerieIntegrado"
        StSQLfiltro = " WHERE CodigoTipoDocumento = ?"

        StSQLTabelas = "tb100TiposDocAGT"
        StSQL = "SELECT " & StSQLCampos & " FROM " & StSQLTabelas & "" & StSQLfiltro & ""
        Cmd1.CommandText = StSQL
        Cmd1.CommandType = CommandType.Text
        Cmd1.Connection = Cnn1
        ' OLE DB binds '?' by position, so the name given here does not matter. A Nothing type
        ' code is sent as an empty string rather than null.
        Cmd1.Parameters.AddWithValue("?", If(IdTipoDoc50, ""))
        Try
        rs = Cmd1.ExecuteReader
        rs.Read()
        Slista = New Seriedor
        Slista.Serie_da_aplicacao = rs.GetString(0)
        Slista.Serie_Manual = rs.GetString(1)
        Slista.Serie_Integrada = rs.GetString(2)
        ' The upper-casing makes the test case-insensitive. For example, the codes "A1", "vazio"
        ' and "B2" give "VAZIO" for the manual code, so the flag is False. And does not
        ' short-circuit, so all three comparisons always run.
        Slista.Todas_series_em_dia = UCase(Slista.Serie_da_aplicacao) <> "VAZIO" And UCase(Slista.Serie_Manual) <> "VAZIO" And UCase(Slista.Serie_Integrada) <> "VAZIO"
        Finally
        Cnn1.Close()
        End Try
        Return Slista
    End Function


    Public Shared Function TODAS_AS_SERIES_ESTAO_EM_DIAS(ByVal StConexao80 As String) As Boolean
        Dim rs As OleDbDataReader
        Dim Cnn1 As New OleDbConnection
        Dim Cmd1 As New OleDbCommand
        Dim StSQLfiltro, StSQL As String
        Dim NumeroDeArquivosComSerieFaltante As Integer
        Cnn1.ConnectionString = StConexao80
        Cnn1.Open()

        StSQLfiltro = " WHERE (CodigoSerieAplicacao = 'Vazio' OR CodigoSerieManual = 'Vazio' OR CodigoSerieIntegrado = 'Vazio') and CodigoTipoDocumento <>'VD'"

        StSQL = "SELECT COUNT(CodigoTipoDocumento) FROM tb100TiposDocAGT" & StSQLfiltro & ""
        Cmd1.CommandText = StSQL
        Cmd1.CommandType = CommandType.Text
        Cmd1.Connection = Cnn1
        rs = Cmd1.ExecuteReader
        rs.Read()
        ' COUNT always yields exactly one row, so Read succeeds even when no type matches.
        NumeroDeArquivosComSerieFaltante = CInt(rs.Item(0))
        Cnn1.Close()
        Return NumeroDeArquivosComSerieFaltante <= 0

    End Function
    ''' <summary>
    ''' Same count restricted to one type, and 'VD' is not excluded here. A type code with no row
    ''' also counts 0, so it returns True.
    ''' </summary>
    Public Shared Function TODAS_AS_SERIES_DESTE_DOCUMENTO_ESTAO_EM_DIAS(ByVal StConexao80 As String, ByVal IdTipoDoc50 As String) As Boolean
        Dim rs As OleDbDataReader
        Dim Cnn1 As New OleDbConnection
        Dim Cmd1 As New OleDbCommand
        Dim StSQLfiltro, StSQL As String
        Dim NumeroDeArquivosComSerieFaltante As Integer
        Cnn1.ConnectionString = StConexao80
        Cnn1.Open()

        StSQLfiltro = " WHERE CodigoTipoDocumento = ? and (CodigoSerieAplicacao = 'Vazio' OR CodigoSerieManual = 'Vazio' OR CodigoSerieIntegrado = 'Vazio')"

        StSQL = "SELECT COUNT(CodigoTipoDocumento) FROM tb100TiposDocAGT" & StSQLfiltro & ""
        Cmd1.CommandText = StSQL
        Cmd1.CommandType = CommandType.Text
        Cmd1.Connection = Cnn1
        Cmd1.Parameters.AddWithValue("?", If(IdTipoDoc50, ""))
        rs = Cmd1.ExecuteReader
        rs.Read()
        NumeroDeArquivosComSerieFaltante = CInt(rs.Item(0))
        Cnn1.Close()
        Return NumeroDeArquivosComSerieFaltante <= 0

    End Function
    ''' <summary>
    ''' Returns only the application series code for the type. A missing row throws, as in the
    ''' combined lookup.
    ''' </summary>
    Public Shared Function BUSCAR_SERIE_LOCAL_DESTE_DOCUMENTO(ByVal StConexao80 As String, ByVal IdTipoDoc50 As String) As String
        Dim rs As OleDbDataReader
        Dim Cnn1 As New OleDbConnection
        Dim Cmd1 As New OleDbCommand
        Dim StSQLCampos, StSQLfiltro As String
        Dim StSQLTabelas As String
        Dim StSQL As String
        Dim RetorEsteValor As String
        Cnn1.ConnectionString = StConexao80
        Cnn1.Open()
        StSQLCampos = "CodigoSerieAplicacao"
        StSQLfiltro = " WHERE CodigoTipoDocumento = ?"

        StSQLTabelas = "tb100TiposDocAGT"
        StSQL = "SELECT " & StSQLCampos & " FROM " & StSQLTabelas & "" & StSQLfiltro & ""
        Cmd1.CommandText = StSQL
        Cmd1.CommandType = CommandType.Text
        Cmd1.Connection = Cnn1
        Cmd1.Parameters.AddWithValue("?", If(IdTipoDoc50, ""))
        Try
        rs = Cmd1.ExecuteReader
        rs.Read()

        RetorEsteValor = rs.GetString(0)

        Finally
        Cnn1.Close()
        End Try
        Return RetorEsteValor
    End Function
    ''' <summary>
    ''' Same lookup as the application code, but returns the manual series code.
    ''' </summary>
    Public Shared Function BUSCAR_SERIE_MANUAL_DESTE_DOCUMENTO(ByVal StConexao80 As String, ByVal IdTipoDoc50 As String) As String
        Dim rs As OleDbDataReader
        Dim Cnn1 As New OleDbConnection
        Dim Cmd1 As New OleDbCommand
        Dim StSQLCampos, StSQLfiltro As String
        Dim StSQLTabelas As String
        Dim StSQL As String
        Dim RetorEsteValor As String
        Cnn1.ConnectionString = StConexao80
        Cnn1.Open()
        StSQLCampos = "CodigoSerieManual"
        StSQLfiltro = " WHERE CodigoTipoDocumento = ?"

        StSQLTabelas = "tb100TiposDocAGT"
        StSQL = "SELECT " & StSQLCampos & " FROM " & StSQLTabelas & "" & StSQLfiltro & ""
        Cmd1.CommandText = StSQL
        Cmd1.CommandType = CommandType.Text
        Cmd1.Connection = Cnn1
        Cmd1.Parameters.AddWithValue("?", If(IdTipoDoc50, ""))
        Try
        rs = Cmd1.ExecuteReader
        rs.Read()

        RetorEsteValor = rs.GetString(0)

        Finally
        Cnn1.Close()
        End Try
        Return RetorEsteValor
    End Function
    ''' <summary>
    ''' Same lookup as the application code, but returns the integrated series code.
    ''' </summary>
    Public Shared Function BUSCAR_SERIE_INTEGRADO_DESTE_DOCUMENTO(ByVal StConexao80 As String, ByVal IdTipoDoc50 As String) As String
        Dim rs As OleDbDataReader
        Dim Cnn1 As New OleDbConnection
        Dim Cmd1 As New OleDbCommand
        Dim StSQLCampos, StSQLfiltro As String
        Dim StSQLTabelas As String
        Dim StSQL As String
        Dim RetorEsteValor As String
        Cnn1.ConnectionString = StConexao80
        Cnn1.Open()
        StSQLCampos = "CodigoSerieIntegrado"
        StSQLfiltro = " WHERE CodigoTipoDocumento = ?"

        StSQLTabelas = "tb100TiposDocAGT"
        StSQL = "SELECT " & StSQLCampos & " FROM " & StSQLTabelas & "" & StSQLfiltro & ""
        Cmd1.CommandText = StSQL
        Cmd1.CommandType = CommandType.Text
        Cmd1.Connection = Cnn1
        Cmd1.Parameters.AddWithValue("?", If(IdTipoDoc50, ""))
        Try
        rs = Cmd1.ExecuteReader
        rs.Read()

        RetorEsteValor = rs.GetString(0)

        Finally
        Cnn1.Close()
        End Try
        Return RetorEsteValor
    End Function

End Class
