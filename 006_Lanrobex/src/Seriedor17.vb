' Reads the three series codes (application, manual and integrated) kept for each document type in
' tb100TiposDocAGT. A code of "Vazio" marks a series that has not been filled in. Every method is
' Shared, opens its own OleDb connection from the given string, runs one query and closes that
' connection before returning, so no state is kept between calls. The document type is passed as a
' positional "?" parameter, and a Nothing id is sent as "".
Imports System

Public Class Seriedor17

    ''' <summary>
    ''' These fields are filled only by BUSCAR_INFORMACAO_SERIAL_DE_UM_TIPO_DE_DOCUMENTO.
    ''' </summary>
    Public Serie_da_aplicacao As String
    Public Serie_Manual As String
    Public Serie_Integrada As String
    Public Todas_series_em_dia As Boolean

    ''' <summary>
    ''' Returns the first matching row as a new instance. The return value of Read() is not checked,
    ''' so when no row matches, GetString throws and the Finally block still closes the connection.
    ''' </summary>
    Public Shared Function BUSCAR_INFORMACAO_SERIAL_DE_UM_TIPO_DE_DOCUMENTO(ByVal StConexao80 As String, ByVal IdTipoDoc50 As String) As Seriedor17


        Dim cnn As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand

        cnn.ConnectionString = StConexao80
        cnn.Open()

        Dim ATRIBUTOS_PARTE_1 As String = "CodigoSerieAplicacao, CodigoSerieManual, CodigoSerieIntegrado"


        Dim CONDICAO As String = " WHERE CodigoTipoDocumento = ?"


        Dim ASTABELAS_3_CONCATENADAS As String = "SELECT " & ATRIBUTOS_PARTE_1 & " FROM " & "tb100TiposDocAGT" & "" & CONDICAO & ""
        cmd.CommandText = ASTABELAS_3_CONCATENADAS
        cmd.CommandType = CommandType.Text
        cmd.Connection = cnn
        cmd.Parameters.AddWithValue("?", If(IdTipoDoc50, ""))
        Try
        Dim TabelaDeDadosTemp = cmd.ExecuteReader
        TabelaDeDadosTemp.Read()


        Dim serai = New Seriedor17
        serai.Serie_da_aplicacao = TabelaDeDadosTemp.GetString(0)
        serai.Serie_Manual = TabelaDeDadosTemp.GetString(1)
        serai.Serie_Integrada = TabelaDeDadosTemp.GetString(2)
        ' True only when none of the three codes equals "VAZIO" ignoring case; for example "vazio"
        ' in the manual series makes the result False.
        serai.Todas_series_em_dia = (UCase(serai.Serie_da_aplicacao) <> "VAZIO" And UCase(serai.Serie_Manual) <> "VAZIO" And UCase(serai.Serie_Integrada) <> "VAZIO")

        Return serai
        Finally
            cnn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Counts document types in which at least one of the three series is 'Vazio', over the whole
    ''' table; the answer is True only when that count is zero.
    ''' </summary>
    Public Shared Function TODAS_AS_SERIES_ESTAO_EM_DIAS(ByVal StConexao80 As String) As Boolean

        Dim cnn As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand

        cnn.ConnectionString = StConexao80
        cnn.Open()

        Dim CONDICAO As String = " WHERE CodigoSerieAplicacao = 'Vazio' OR CodigoSerieManual = 'Vazio' OR CodigoSerieIntegrado = 'Vazio'"


        Dim ASTABELAS_3_CONCATENADAS As String = "SELECT COUNT(CodigoTipoDocumento) FROM tb100TiposDocAGT" & CONDICAO & ""
        cmd.CommandText = ASTABELAS_3_CONCATENADAS
        cmd.CommandType = CommandType.Text
        cmd.Connection = cnn
        Dim TabelaDeDadosTemp = cmd.ExecuteReader
        TabelaDeDadosTemp.Read()

        Dim QTD As Integer = TabelaDeDadosTemp(0)
        cnn.Close()

        Dim sao_todas_ok As Boolean = (QTD <= 0)

        Return sao_todas_ok

    End Function

    ''' <summary>
    ''' Same count as TODAS_AS_SERIES_ESTAO_EM_DIAS, but limited to one document type. An id with no
    ''' row also counts 0 and therefore returns True.
    ''' </summary>
    Public Shared Function TODAS_AS_SERIES_DESTE_DOCUMENTO_ESTAO_EM_DIAS(ByVal StConexao80 As String, ByVal IdTipoDoc50 As String) As Boolean

        Dim cnn As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand

        cnn.ConnectionString = StConexao80
        cnn.Open()

        Dim CONDICAO As String = " WHERE CodigoTipoDocumento = ? and (CodigoSerieAplicacao = 'Vazio' OR CodigoSerieManual = 'Vazio' OR CodigoSerieIntegrado = 'Vazio')"


        Dim ASTABELAS_3_CONCATENADAS As String = "SELECT COUNT(CodigoTipoDocumento) FROM tb100TiposDocAGT" & CONDICAO & ""
        cmd.CommandText = ASTABELAS_3_CONCATENADAS
        cmd.CommandType = CommandType.Text
        cmd.Connection = cnn
        cmd.Parameters.AddWithValue("?", If(IdTipoDoc50, ""))
        Dim TabelaDeDadosTemp = cmd.ExecuteReader
        TabelaDeDadosTemp.Read()

        Dim QTD As Integer = TabelaDeDadosTemp(0)
        cnn.Close()

        Dim sao_todas_ok As Boolean = (QTD <= 0)

        Return sao_todas_ok

    End Function

    ''' <summary>
    ''' Returns only the application series of the first matching row. As in the other single-column
    ''' readers, finding no row makes GetString throw, and the Finally block closes the connection.
    ''' </summary>
    Public Shared Function BUSCAR_SERIE_LOCAL_DESTE_DOCUMENTO(ByVal StConexao80 As String, ByVal IdTipoDoc50 As String) As String

        Dim cnn As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand

        cnn.ConnectionString = StConexao80
        cnn.Open()

        Dim ATRIBUTOS_PARTE_1 As String = "CodigoSerieAplicacao"


        Dim CONDICAO As String = " WHERE CodigoTipoDocumento = ?"


        Dim ASTABELAS_3_CONCATENADAS As String = "SELECT " & ATRIBUTOS_PARTE_1 & " FROM " & "tb100TiposDocAGT" & "" & CONDICAO & ""
        cmd.CommandText = ASTABELAS_3_CONCATENADAS
        cmd.CommandType = CommandType.Text
        cmd.Connection = cnn
        cmd.Parameters.AddWithValue("?", If(IdTipoDoc50, ""))
        Try
        Dim TabelaDeDadosTemp = cmd.ExecuteReader
        TabelaDeDadosTemp.Read()
        Dim serie_do_teto_documento As String
        serie_do_teto_documento = TabelaDeDadosTemp.GetString(0)

        Return serie_do_teto_documento
        Finally
            cnn.Close()
        End Try

    End Function



    ''' <summary>
    ''' Same pattern as BUSCAR_SERIE_LOCAL_DESTE_DOCUMENTO, reading CodigoSerieManual.
    ''' </summary>
    Public Shared Function BUSCAR_SERIE_MANUAL_DESTE_DOCUMENTO(ByVal StConexao80 As String, ByVal IdTipoDoc50 As String) As String

        Dim cnn As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand

        cnn.ConnectionString = StConexao80
        cnn.Open()

        Dim ATRIBUTOS_PARTE_1 As String = "CodigoSerieManual"


        Dim CONDICAO As String = " WHERE CodigoTipoDocumento = ?"


        Dim ASTABELAS_3_CONCATENADAS As String = "SELECT " & ATRIBUTOS_PARTE_1 & " FROM " & "tb100TiposDocAGT" & "" & CONDICAO & ""
        cmd.CommandText = ASTABELAS_3_CONCATENADAS
        cmd.CommandType = CommandType.Text
        cmd.Connection = cnn
        cmd.Parameters.AddWithValue("?", If(IdTipoDoc50, ""))
        Try
        Dim TabelaDeDadosTemp = cmd.ExecuteReader
        TabelaDeDadosTemp.Read()
        Dim serie_do_teto_documento As String
        serie_do_teto_documento = TabelaDeDadosTemp.GetString(0)

        Return serie_do_teto_documento
        Finally
            cnn.Close()
        End Try

    End Function


    ''' <summary>
    ''' Same pattern as BUSCAR_SERIE_LOCAL_DESTE_DOCUMENTO, reading CodigoSerieIntegrado.
    ''' </summary>
    Public Shared Function BUSCAR_SERIE_INTEGRADO_DESTE_DOCUMENTO(ByVal StConexao80 As String, ByVal IdTipoDoc50 As String) As String

        Dim cnn As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand

        cnn.ConnectionString = StConexao80
        cnn.Open()

        Dim ATRIBUTOS_PARTE_1 As String = "CodigoSerieIntegrado"


        Dim CONDICAO As String = " WHERE CodigoTipoDocumento = ?"


        Dim ASTABELAS_3_CONCATENADAS As String = "SELECT " & ATRIBUTOS_PARTE_1 & " FROM " & "tb100TiposDocAGT" & "" & CONDICAO & ""
        cmd.CommandText = ASTABELAS_3_CONCATENADAS
        cmd.CommandType = CommandType.Text
        cmd.Connection = cnn
        cmd.Parameters.AddWithValue("?", If(IdTipoDoc50, ""))
        Try
        Dim TabelaDeDadosTemp = cmd.ExecuteReader
        TabelaDeDadosTemp.Read()
        Dim serie_do_teto_documento As String
        serie_do_teto_documento = TabelaDeDadosTemp.GetString(0)

        Return serie_do_teto_documento
        Finally
            cnn.Close()
        End Try

    End Function


End Class
