''' <summary>
''' Reads the non-excluded document types from the tb100TiposDocAGT table and gathers, per
''' two-letter type code, the application, manual and integrated series codes plus a per-type flag
''' from TiposDeDocumentos555 saying whether that type's series are up to date. The constructor only
''' stores the connection string and the manual/integrated switches. BUSCAR_OS_DOCUMENTOS then opens
''' its own connection and builds and returns a fresh instance filled from the query, leaving the
''' instance it was called on unchanged. Estado_da_Serie_TODAs ends up as the And of the eight
''' per-type flags.
''' </summary>
Public Class TodosDocumentos555

#Region "ATRIBUTOS COM TODAS AS INFORMACOES NECESSARIAS"

    ''' <summary>
    ''' One type code and three series codes per recognised document type. They stay Nothing unless
    ''' a row with that code is read. The VD type code lives in CodigoTipoDocumentoNome_do_VD, not
    ''' in a CodigoTipoDocumento_do_VD field.
    ''' </summary>
    Public CodigoTipoDocumento_do_FT, Codigo_da_Serie_do_FT_Aplicacao, Codigo_da_Serie_do_FT_Manual, Codigo_da_Serie_do_FT_integrado As String
    Public CodigoTipoDocumento_do_PP, Codigo_da_Serie_do_PP_Aplicacao, Codigo_da_Serie_do_PP_Manual, Codigo_da_Serie_do_PP_Integrado As String
    Public CodigoTipoDocumento_do_RE, Codigo_da_Serie_do_RE_Aplicacao, Codigo_da_Serie_do_RE_Manual, Codigo_da_Serie_do_RE_Integrado As String
    Public CodigoTipoDocumentoNome_do_VD, Codigo_da_Serie_do_VD_Aplicacao, Codigo_da_Serie_do_VD_Manual, Codigo_da_Serie_do_VD_Integrado As String
    Public CodigoTipoDocumento_do_RC, Codigo_da_Serie_do_RC_Aplicacao, Codigo_da_Serie_do_RC_Manual, Codigo_da_Serie_do_RC_integrado As String
    Public CodigoTipoDocumento_do_RG, Codigo_da_Serie_do_RG_Aplicacao, Codigo_da_Serie_do_RG_Manual, Codigo_da_Serie_do_RG_Integrado As String
    Public CodigoTipoDocumento_do_AC, Codigo_da_Serie_do_AC_Aplicacao, Codigo_da_Serie_do_AC_Manual, Codigo_da_Serie_do_AC_Integrado As String
    Public CodigoTipoDocumento_do_NC, Codigo_da_Serie_do_NC_Aplicacao, Codigo_da_Serie_do_NC_Manual, Codigo_da_Serie_do_NC_Integrado As String


    ''' <summary>
    ''' These are False on a bare instance, but BUSCAR_OS_DOCUMENTOS sets them to True before
    ''' reading. A type with no row in the table therefore counts as up to date.
    ''' </summary>
    Public Estado_da_Serie_VD, Estado_da_Serie_FT, Estado_da_Serie_PP, Estado_da_Serie_RE, Estado_da_Serie_RC, Estado_da_Serie_AC, Estado_da_Serie_RG, Estado_da_Serie_NC, Estado_da_Serie_TODAs As Boolean

    ''' <summary>
    ''' Passed unchanged to every ESTE_DOCUMENTO_TEM_TODAS_SERIES_EM_DIA1 call and copied into the
    ''' returned instance, so the series check follows the caller's choice.
    ''' </summary>
    Public Usa_Manual As Boolean
    Public Usa_Integrado As Boolean
    Private Property String_de_conexao_local80 As String

#End Region

#Region "CONSTRUTOR"

    ''' <summary>
    ''' Only stores the values. No connection is opened until BUSCAR_OS_DOCUMENTOS runs.
    ''' </summary>
    Public Sub New(ByVal String_de_conexao_local50 As String, _
                   ByVal UsaManual50 As Boolean, _
                   ByVal UsaIntegrado50 As Boolean)
        String_de_conexao_local80 = String_de_conexao_local50
        Usa_Manual = UsaManual50
        Usa_Integrado = UsaIntegrado50
    End Sub

#End Region


#Region "COISAS PARA CONTROLAR O PROCESSO"

#Region "FUNCAO PARA BUSCAR TODOS OS DOCUMENTOS QUE TEM SERIE POR TRATAR"

    ''' <summary>
    ''' Runs one SELECT and walks the rows. For each known code it copies the series codes and asks
    ''' the shared TiposDeDocumentos555 helper for that type's status, then combines all statuses
    ''' into Estado_da_Serie_TODAs.
    ''' </summary>
    Function BUSCAR_OS_DOCUMENTOS() As TodosDocumentos555

        Dim conexao201 As New System.Data.OleDb.OleDbConnection
        Dim comando201 As New System.Data.OleDb.OleDbCommand
        Dim sql_select, sql_from, sql_where, sql_Final, sql_select_campos_tipos_de_documetos, sql_select_outros_campos_tipos_de_documetos As String
        Dim reader As System.Data.OleDb.OleDbDataReader = Nothing
        Dim TODOS_DOCUMENTOS2 As TodosDocumentos555
        Dim TODOS_DOCUMENTOS1 As TiposDeDocumentos555
        Dim TIPOS_DE_DOCUMENTOS_LISTA As TiposDeDocumentos555

        conexao201.ConnectionString = String_de_conexao_local80
        ' Open is called before the Try, so the Finally block only covers failures that happen
        ' after the connection is open.
        conexao201.Open()
        Try


        ' The trailing comma after TD.Apelido is what separates it from TD.Modulo when the two
        ' pieces are joined. The order of the eight columns must match the ordinals 0 to 7 read
        ' below.
        sql_select_campos_tipos_de_documetos = "TD.CodigoTipoDocumento, TD.Designacao, TD.Apelido,"
        sql_select_outros_campos_tipos_de_documetos = "TD.Modulo, TD.Comentario, TD.CodigoSerieAplicacao, TD.CodigoSerieManual, TD.CodigoSerieIntegrado"
        sql_select = sql_select_campos_tipos_de_documetos & sql_select_outros_campos_tipos_de_documetos
        ' Rows marked Excluido are skipped. An excluded type therefore behaves exactly like one
        ' missing from the table and keeps its True status.
        sql_where = "" & "TD.Excluido = False"
        sql_from = "tb100TiposDocAGT AS TD"
        sql_Final = "SELECT " & sql_select & " FROM " & sql_from & " where " & sql_where & ""
        comando201.CommandText = sql_Final
        comando201.CommandType = CommandType.Text
        comando201.Connection = conexao201

        reader = comando201.ExecuteReader
        ' The result is a new object carrying this instance's connection string and switches.
        ' Callers must use the returned value.
        TODOS_DOCUMENTOS2 = New TodosDocumentos555(String_de_conexao_local80, Usa_Manual, Usa_Integrado)

        ' All flags start True so that only types actually found and checked can turn the overall
        ' result False.
        TODOS_DOCUMENTOS2.Estado_da_Serie_VD = True
        TODOS_DOCUMENTOS2.Estado_da_Serie_FT = True
        TODOS_DOCUMENTOS2.Estado_da_Serie_PP = True
        TODOS_DOCUMENTOS2.Estado_da_Serie_RE = True
        TODOS_DOCUMENTOS2.Estado_da_Serie_RC = True
        TODOS_DOCUMENTOS2.Estado_da_Serie_AC = True
        TODOS_DOCUMENTOS2.Estado_da_Serie_RG = True
        TODOS_DOCUMENTOS2.Estado_da_Serie_NC = True
        TODOS_DOCUMENTOS2.Estado_da_Serie_TODAs = True

        ' A single helper instance is reused for every status check in the loop.
        TIPOS_DE_DOCUMENTOS_LISTA = New TiposDeDocumentos555(String_de_conexao_local80)

        Do While reader.Read
            ' Each row gets a new TiposDeDocumentos555 object, used only as a holder to move the
            ' row's values into the per-type fields.
            TODOS_DOCUMENTOS1 = New TiposDeDocumentos555(String_de_conexao_local80)
            ' GetString throws if a column holds DBNull or a non-string value, which ends the call
            ' through the Finally block.
            TODOS_DOCUMENTOS1.Codigo_Tipo = reader.GetString(0)
            TODOS_DOCUMENTOS1.Nome = reader.GetString(1)
            TODOS_DOCUMENTOS1.Apelido = reader.GetString(2)
            TODOS_DOCUMENTOS1.Modulo = reader.GetString(3)
            TODOS_DOCUMENTOS1.Comentario = reader.GetString(4)
            TODOS_DOCUMENTOS1.Codigo_da_serie_Aplicacao = reader.GetString(5)
            TODOS_DOCUMENTOS1.Codigo_da_serie_Manual = reader.GetString(6)
            TODOS_DOCUMENTOS1.Codigo_da_serie_Integrado = reader.GetString(7)
            ' Codes are compared as exact strings. If two rows share a code, the later row
            ' overwrites both the series codes and the status of the earlier one.
            If TODOS_DOCUMENTOS1.Codigo_Tipo = "FT" Then
                TODOS_DOCUMENTOS2.CodigoTipoDocumento_do_FT = TODOS_DOCUMENTOS1.Codigo_Tipo
                TODOS_DOCUMENTOS2.Codigo_da_Serie_do_FT_Aplicacao = TODOS_DOCUMENTOS1.Codigo_da_serie_Aplicacao
                TODOS_DOCUMENTOS2.Codigo_da_Serie_do_FT_Manual = TODOS_DOCUMENTOS1.Codigo_da_serie_Manual
                TODOS_DOCUMENTOS2.Codigo_da_Serie_do_FT_integrado = TODOS_DOCUMENTOS1.Codigo_da_serie_Integrado
                ' Example: with Usa_Manual True and Usa_Integrado False, the helper is asked about
                ' FT with those two values. If it returns False, FT is marked not up to date and
                ' TODAs will also be False.
                TODOS_DOCUMENTOS2.Estado_da_Serie_FT = TIPOS_DE_DOCUMENTOS_LISTA.ESTE_DOCUMENTO_TEM_TODAS_SERIES_EM_DIA1("FT", Usa_Manual, Usa_Integrado)

            ElseIf TODOS_DOCUMENTOS1.Codigo_Tipo = "RE" Then
                TODOS_DOCUMENTOS2.CodigoTipoDocumento_do_RE = TODOS_DOCUMENTOS1.Codigo_Tipo
                TODOS_DOCUMENTOS2.Codigo_da_Serie_do_RE_Aplicacao = TODOS_DOCUMENTOS1.Codigo_da_serie_Aplicacao
                TODOS_DOCUMENTOS2.Codigo_da_Serie_do_RE_Manual = TODOS_DOCUMENTOS1.Codigo_da_serie_Manual
                TODOS_DOCUMENTOS2.Codigo_da_Serie_do_RE_Integrado = TODOS_DOCUMENTOS1.Codigo_da_serie_Integrado
                TODOS_DOCUMENTOS2.Estado_da_Serie_RE = TIPOS_DE_DOCUMENTOS_LISTA.ESTE_DOCUMENTO_TEM_TODAS_SERIES_EM_DIA1("RE", Usa_Manual, Usa_Integrado)

            ElseIf TODOS_DOCUMENTOS1.Codigo_Tipo = "PP" Then
                TODOS_DOCUMENTOS2.CodigoTipoDocumento_do_PP = TODOS_DOCUMENTOS1.Codigo_Tipo
                TODOS_DOCUMENTOS2.Codigo_da_Serie_do_PP_Aplicacao = TODOS_DOCUMENTOS1.Codigo_da_serie_Aplicacao
                TODOS_DOCUMENTOS2.Codigo_da_Serie_do_PP_Manual = TODOS_DOCUMENTOS1.Codigo_da_serie_Manual
                TODOS_DOCUMENTOS2.Codigo_da_Serie_do_PP_Integrado = TODOS_DOCUMENTOS1.Codigo_da_serie_Integrado
                TODOS_DOCUMENTOS2.Estado_da_Serie_PP = TIPOS_DE_DOCUMENTOS_LISTA.ESTE_DOCUMENTO_TEM_TODAS_SERIES_EM_DIA1("PP", Usa_Manual, Usa_Integrado)

            ElseIf TODOS_DOCUMENTOS1.Codigo_Tipo = "AC" Then
                TODOS_DOCUMENTOS2.CodigoTipoDocumento_do_AC = TODOS_DOCUMENTOS1.Codigo_Tipo
                TODOS_DOCUMENTOS2.Codigo_da_Serie_do_AC_Aplicacao = TODOS_DOCUMENTOS1.Codigo_da_serie_Aplicacao
                TODOS_DOCUMENTOS2.Codigo_da_Serie_do_AC_Manual = TODOS_DOCUMENTOS1.Codigo_da_serie_Manual
                TODOS_DOCUMENTOS2.Codigo_da_Serie_do_AC_Integrado = TODOS_DOCUMENTOS1.Codigo_da_serie_Integrado
                TODOS_DOCUMENTOS2.Estado_da_Serie_AC = TIPOS_DE_DOCUMENTOS_LISTA.ESTE_DOCUMENTO_TEM_TODAS_SERIES_EM_DIA1("AC", Usa_Manual, Usa_Integrado)

            ElseIf TODOS_DOCUMENTOS1.Codigo_Tipo = "RC" Then
                TODOS_DOCUMENTOS2.CodigoTipoDocumento_do_RC = TODOS_DOCUMENTOS1.Codigo_Tipo
                TODOS_DOCUMENTOS2.Codigo_da_Serie_do_RC_Aplicacao = TODOS_DOCUMENTOS1.Codigo_da_serie_Aplicacao
                TODOS_DOCUMENTOS2.Codigo_da_Serie_do_RC_Manual = TODOS_DOCUMENTOS1.Codigo_da_serie_Manual
                TODOS_DOCUMENTOS2.Codigo_da_Serie_do_RC_integrado = TODOS_DOCUMENTOS1.Codigo_da_serie_Integrado
                TODOS_DOCUMENTOS2.Estado_da_Serie_RC = TIPOS_DE_DOCUMENTOS_LISTA.ESTE_DOCUMENTO_TEM_TODAS_SERIES_EM_DIA1("RC", Usa_Manual, Usa_Integrado)

            ElseIf TODOS_DOCUMENTOS1.Codigo_Tipo = "RG" Then
                TODOS_DOCUMENTOS2.CodigoTipoDocumento_do_RG = TODOS_DOCUMENTOS1.Codigo_Tipo
                TODOS_DOCUMENTOS2.Codigo_da_Serie_do_RG_Aplicacao = TODOS_DOCUMENTOS1.Codigo_da_serie_Aplicacao
                TODOS_DOCUMENTOS2.Codigo_da_Serie_do_RG_Manual = TODOS_DOCUMENTOS1.Codigo_da_serie_Manual
                TODOS_DOCUMENTOS2.Codigo_da_Serie_do_RG_Integrado = TODOS_DOCUMENTOS1.Codigo_da_serie_Integrado
                TODOS_DOCUMENTOS2.Estado_da_Serie_RG = TIPOS_DE_DOCUMENTOS_LISTA.ESTE_DOCUMENTO_TEM_TODAS_SERIES_EM_DIA1("RG", Usa_Manual, Usa_Integrado)

            ElseIf TODOS_DOCUMENTOS1.Codigo_Tipo = "NC" Then
                TODOS_DOCUMENTOS2.CodigoTipoDocumento_do_NC = TODOS_DOCUMENTOS1.Codigo_Tipo
                TODOS_DOCUMENTOS2.Codigo_da_Serie_do_NC_Aplicacao = TODOS_DOCUMENTOS1.Codigo_da_serie_Aplicacao
                TODOS_DOCUMENTOS2.Codigo_da_Serie_do_NC_Manual = TODOS_DOCUMENTOS1.Codigo_da_serie_Manual
                TODOS_DOCUMENTOS2.Codigo_da_Serie_do_NC_Integrado = TODOS_DOCUMENTOS1.Codigo_da_serie_Integrado
                TODOS_DOCUMENTOS2.Estado_da_Serie_NC = TIPOS_DE_DOCUMENTOS_LISTA.ESTE_DOCUMENTO_TEM_TODAS_SERIES_EM_DIA1("NC", Usa_Manual, Usa_Integrado)

            ElseIf TODOS_DOCUMENTOS1.Codigo_Tipo = "VD" Then
                TODOS_DOCUMENTOS2.CodigoTipoDocumentoNome_do_VD = TODOS_DOCUMENTOS1.Codigo_Tipo
                TODOS_DOCUMENTOS2.Codigo_da_Serie_do_VD_Aplicacao = TODOS_DOCUMENTOS1.Codigo_da_serie_Aplicacao
                TODOS_DOCUMENTOS2.Codigo_da_Serie_do_VD_Manual = TODOS_DOCUMENTOS1.Codigo_da_serie_Manual
                TODOS_DOCUMENTOS2.Codigo_da_Serie_do_VD_Integrado = TODOS_DOCUMENTOS1.Codigo_da_serie_Integrado
                TODOS_DOCUMENTOS2.Estado_da_Serie_VD = TIPOS_DE_DOCUMENTOS_LISTA.ESTE_DOCUMENTO_TEM_TODAS_SERIES_EM_DIA1("VD", Usa_Manual, Usa_Integrado)
            Else
                ' For any code outside the eight handled ones, the FT type code is set to "XXXX",
                ' but only while no FT value has been stored yet. A later FT row still overwrites
                ' it, so "XXXX" survives only if no FT row follows.
                If TODOS_DOCUMENTOS2.CodigoTipoDocumento_do_FT Is Nothing Then TODOS_DOCUMENTOS2.CodigoTipoDocumento_do_FT = "XXXX"
            End If

        Loop
        ' Example: if every flag is True except RC, TODAs becomes False. If the query returns no
        ' rows, every flag keeps its initial True and TODAs is True.
        TODOS_DOCUMENTOS2.Estado_da_Serie_TODAs = TODOS_DOCUMENTOS2.Estado_da_Serie_FT And TODOS_DOCUMENTOS2.Estado_da_Serie_RE And TODOS_DOCUMENTOS2.Estado_da_Serie_PP And TODOS_DOCUMENTOS2.Estado_da_Serie_VD And TODOS_DOCUMENTOS2.Estado_da_Serie_AC And TODOS_DOCUMENTOS2.Estado_da_Serie_RC And TODOS_DOCUMENTOS2.Estado_da_Serie_RG And TODOS_DOCUMENTOS2.Estado_da_Serie_NC
        Return TODOS_DOCUMENTOS2
        Finally
            ' Runs on both return and exception, closing the reader first and then the connection.
            ' The reader is only closed if ExecuteReader succeeded.
            If reader IsNot Nothing Then reader.Close()
            conexao201.Close()
        End Try
    End Function

#End Region

#End Region

End Class
