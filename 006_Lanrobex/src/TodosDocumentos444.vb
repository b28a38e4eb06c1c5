' Reads the document types not marked as excluded from the tb100TiposDocAGT table over OleDb. For
' each known type code (FT, RE, NE, AC, RC, RG, NC, VD) it copies the code and its application,
' manual and integrated series codes into a newly built instance. Each matched row also asks
' TiposDeDocumentos444 whether that type's series are up to date, passing the manual and
' integrated flags given to the constructor. The instance that runs the query only supplies the
' connection string and flags. The caller gets the new object, whose Estado_da_Serie_TODAs
' combines the eight per-type states.
Imports System.Data.OleDb
Public Class TodosDocumentos444



    ''' <summary>
    ''' These per-type fields are filled only on the instance returned by BUSCAR_OS_DOCUMENTOS, and
    ''' they stay Nothing for a type that has no non-excluded row.
    ''' </summary>
    Public CodigoTipoDocumento_do_FT As String

    Public Codigo_da_Serie_do_FT_Aplicacao As String
    Public Codigo_da_Serie_do_FT_Manual As String
    Public Codigo_da_Serie_do_FT_integrado As String

    Public CodigoTipoDocumento_do_NE As String


    Public Codigo_da_Serie_do_NE_Aplicacao As String
    Public Codigo_da_Serie_do_NE_Manual As String
    Public Codigo_da_Serie_do_NE_Integrado As String

    Public CodigoTipoDocumento_do_RE As String

    Public Codigo_da_Serie_do_RE_Aplicacao As String
    Public Codigo_da_Serie_do_RE_Manual As String

    Public Codigo_da_Serie_do_RE_Integrado As String
    ''' <summary>
    ''' Despite the Nome in its name, this field receives the type code "VD", just like the other
    ''' CodigoTipoDocumento fields.
    ''' </summary>
    Public CodigoTipoDocumentoNome_do_VD As String

    Public Codigo_da_Serie_do_VD_Aplicacao As String
    Public Codigo_da_Serie_do_VD_Manual As String
    Public Codigo_da_Serie_do_VD_Integrado As String

    Public CodigoTipoDocumento_do_RC As String

    Public Codigo_da_Serie_do_RC_Aplicacao As String
    Public Codigo_da_Serie_do_RC_Manual As String
    Public Codigo_da_Serie_do_RC_integrado As String
    
    Public CodigoTipoDocumento_do_RG As String

    Public Codigo_da_Serie_do_RG_Aplicacao As String
    Public Codigo_da_Serie_do_RG_Manual As String
    Public Codigo_da_Serie_do_RG_Integrado As String

    Public CodigoTipoDocumento_do_AC As String

    Public Codigo_da_Serie_do_AC_Aplicacao As String
    Public Codigo_da_Serie_do_AC_Manual As String
    Public Codigo_da_Serie_do_AC_Integrado As String

    Public CodigoTipoDocumento_do_NC As String

    Public Codigo_da_Serie_do_NC_Aplicacao As String
    Public Codigo_da_Serie_do_NC_Manual As String
    Public Codigo_da_Serie_do_NC_Integrado As String

    ''' <summary>
    ''' True means the type's series are up to date. On an instance made by the constructor these
    ''' start False, but the returned instance sets them True before reading rows.
    ''' </summary>
    Public Estado_da_Serie_VD As Boolean

    Public Estado_da_Serie_FT As Boolean
    Public Estado_da_Serie_NE As Boolean
    Public Estado_da_Serie_RE As Boolean   

    Public Estado_da_Serie_RC As Boolean 

    Public Estado_da_Serie_AC As Boolean
    Public Estado_da_Serie_RG As Boolean
    Public Estado_da_Serie_NC As Boolean
    ''' <summary>
    ''' This is set only at the end of BUSCAR_OS_DOCUMENTOS, as the And of the eight per-type
    ''' states.
    ''' </summary>
    Public Estado_da_Serie_TODAs As Boolean
    ''' <summary>
    ''' Both flags are passed unchanged to every ESTE_DOCUMENTO_TEM_TODAS_SERIES_EM_DIA call and are
    ''' copied into the returned instance.
    ''' </summary>
    Public Usa_Manual As Boolean
    Public Usa_Integrado As Boolean

    ''' <summary>
    ''' This string opens the query connection and is also handed to every TiposDeDocumentos444
    ''' created here and to the returned instance.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' The constructor only stores its arguments and does not touch the database.
    ''' </summary>
    Public Sub New(ByVal String_de_conexao_local50 As String, ByVal UsaManual50 As Boolean, ByVal UsaIntegrado50 As Boolean)
        Me.String_de_conexao_local80 = String_de_conexao_local50
        Usa_Manual = UsaManual50
        Usa_Integrado = UsaIntegrado50
    End Sub

    ''' <summary>
    ''' Returns a new instance rather than filling Me, so the caller's object keeps its own fields
    ''' unchanged.
    ''' </summary>
    Public Function BUSCAR_OS_DOCUMENTOS() As TodosDocumentos444

        Dim CAMPOS As String
        Dim CAMPOS1 As String
        Dim CAMPOS3 As String
        Dim SQLstring As String
        Dim FILTRO As String
        Dim TABELA As String

        Dim ConexaoADO As New OleDbConnection
        Dim COMANDOADO As New OleDbCommand


        ConexaoADO.ConnectionString = Me.String_de_conexao_local80
        ConexaoADO.Open()
        Try

        ' CAMPOS1 ends with a comma so that joining it to CAMPOS3 gives one valid column list.
        ' This column order fixes the ordinals 0 to 7 read in the loop.
        CAMPOS1 = "TD.CodigoTipoDocumento, TD.Designacao, TD.Apelido,"
        CAMPOS3 = "TD.Modulo, TD.Comentario, TD.CodigoSerieAplicacao, TD.CodigoSerieManual, TD.CodigoSerieIntegrado"

        CAMPOS = CAMPOS1 & CAMPOS3

        FILTRO = "TD.Excluido = False"
        TABELA = "tb100TiposDocAGT AS TD"
        SQLstring = "SELECT " & CAMPOS & " FROM " & TABELA & " where " & FILTRO & ""

        COMANDOADO.CommandText = SQLstring
        COMANDOADO.CommandType = CommandType.Text
        COMANDOADO.Connection = ConexaoADO

        ' The reader is bound to ConexaoADO, so every row must be consumed before the connection
        ' closes in Finally.
        Dim leitor As OleDb.OleDbDataReader = COMANDOADO.ExecuteReader
        ' The result receives the same connection string and flags as Me.
        Dim Tds8 As New TodosDocumentos444(Me.String_de_conexao_local80, Usa_Manual, Usa_Integrado)

        ' Every type starts as up to date, so a type with no row in the table does not pull the
        ' combined state to False.
        Tds8.Estado_da_Serie_VD = True
        Tds8.Estado_da_Serie_FT = True
        Tds8.Estado_da_Serie_NE = True
        Tds8.Estado_da_Serie_RE = True
        Tds8.Estado_da_Serie_RC = True
        Tds8.Estado_da_Serie_AC = True
        Tds8.Estado_da_Serie_RG = True
        Tds8.Estado_da_Serie_NC = True
        Tds8.Estado_da_Serie_TODAs = True


        ' Classe is a single instance reused for every status check, while TDSAC is a fresh holder
        ' for each row.
        Dim Classe As New TiposDeDocumentos444(Me.String_de_conexao_local80)
        Do While leitor.Read

            Dim TDSAC As New TiposDeDocumentos444(Me.String_de_conexao_local80)
            ' GetString requires a non-null string in each of the eight columns. A NULL throws,
            ' and the exception leaves the method through Finally without a result.
            TDSAC.Codigo_Tipo = leitor.GetString(0)
            TDSAC.Nome = leitor.GetString(1)
            TDSAC.Apelido = leitor.GetString(2)
            TDSAC.Modulo = leitor.GetString(3)
            TDSAC.Comentario = leitor.GetString(4)
            TDSAC.Codigo_da_serie_Aplicacao = leitor.GetString(5)
            TDSAC.Codigo_da_serie_Manual = leitor.GetString(6)
            TDSAC.Codigo_da_serie_Integrado = leitor.GetString(7)


            ' A row whose code matches none of the eight branches is ignored. If a code appears on
            ' two rows, the later row overwrites the earlier one's series codes and state.
            If TDSAC.Codigo_Tipo = "FT" Then
                Tds8.CodigoTipoDocumento_do_FT = TDSAC.Codigo_Tipo
                Tds8.Codigo_da_Serie_do_FT_Aplicacao = TDSAC.Codigo_da_serie_Aplicacao
                Tds8.Codigo_da_Serie_do_FT_Manual = TDSAC.Codigo_da_serie_Manual
                Tds8.Codigo_da_Serie_do_FT_integrado = TDSAC.Codigo_da_serie_Integrado
                ' The status check is made with the literal type code and the caller's flags, not
                ' with the series codes just read.
                Tds8.Estado_da_Serie_FT = Classe.ESTE_DOCUMENTO_TEM_TODAS_SERIES_EM_DIA("FT", Usa_Manual, Usa_Integrado)

            ElseIf TDSAC.Codigo_Tipo = "RE" Then
                Tds8.CodigoTipoDocumento_do_RE = TDSAC.Codigo_Tipo
                Tds8.Codigo_da_Serie_do_RE_Aplicacao = TDSAC.Codigo_da_serie_Aplicacao
                Tds8.Codigo_da_Serie_do_RE_Manual = TDSAC.Codigo_da_serie_Manual

                Tds8.Codigo_da_Serie_do_RE_Integrado = TDSAC.Codigo_da_serie_Integrado
                Tds8.Estado_da_Serie_RE = Classe.ESTE_DOCUMENTO_TEM_TODAS_SERIES_EM_DIA("RE", Usa_Manual, Usa_Integrado)

            ElseIf TDSAC.Codigo_Tipo = "NE" Then
                Tds8.CodigoTipoDocumento_do_NE = TDSAC.Codigo_Tipo
                Tds8.Codigo_da_Serie_do_NE_Aplicacao = TDSAC.Codigo_da_serie_Aplicacao
                Tds8.Codigo_da_Serie_do_NE_Manual = TDSAC.Codigo_da_serie_Manual
                Tds8.Codigo_da_Serie_do_NE_Integrado = TDSAC.Codigo_da_serie_Integrado
                Tds8.Estado_da_Serie_NE = Classe.ESTE_DOCUMENTO_TEM_TODAS_SERIES_EM_DIA("NE", Usa_Manual, Usa_Integrado)

            ElseIf TDSAC.Codigo_Tipo = "AC" Then
                Tds8.CodigoTipoDocumento_do_AC = TDSAC.Codigo_Tipo
                Tds8.Codigo_da_Serie_do_AC_Aplicacao = TDSAC.Codigo_da_serie_Aplicacao
                Tds8.Codigo_da_Serie_do_AC_Manual = TDSAC.Codigo_da_serie_Manual
                Tds8.Codigo_da_Serie_do_AC_Integrado = TDSAC.Codigo_da_serie_Integrado
                Tds8.Estado_da_Serie_AC = Classe.ESTE_DOCUMENTO_TEM_TODAS_SERIES_EM_DIA("AC", Usa_Manual, Usa_Integrado)

            ElseIf TDSAC.Codigo_Tipo = "RC" Then
                Tds8.CodigoTipoDocumento_do_RC = TDSAC.Codigo_Tipo
                Tds8.Codigo_da_Serie_do_RC_Aplicacao = TDSAC.Codigo_da_serie_Aplicacao
                Tds8.Codigo_da_Serie_do_RC_Manual = TDSAC.Codigo_da_serie_Manual
                Tds8.Codigo_da_Serie_do_RC_integrado = TDSAC.Codigo_da_serie_Integrado
                Tds8.Estado_da_Serie_RC = Classe.ESTE_DOCUMENTO_TEM_TODAS_SERIES_EM_DIA("RC", Usa_Manual, Usa_Integrado)

            ElseIf TDSAC.Codigo_Tipo = "RG" Then
                Tds8.CodigoTipoDocumento_do_RG = TDSAC.Codigo_Tipo
                Tds8.Codigo_da_Serie_do_RG_Aplicacao = TDSAC.Codigo_da_serie_Aplicacao
                Tds8.Codigo_da_Serie_do_RG_Manual = TDSAC.Codigo_da_serie_Manual
                Tds8.Codigo_da_Serie_do_RG_Integrado = TDSAC.Codigo_da_serie_Integrado
                Tds8.Estado_da_Serie_RG = Classe.ESTE_DOCUMENTO_TEM_TODAS_SERIES_EM_DIA("RG", Usa_Manual, Usa_Integrado)

            ElseIf TDSAC.Codigo_Tipo = "NC" Then
                Tds8.CodigoTipoDocumento_do_NC = TDSAC.Codigo_Tipo
                Tds8.Codigo_da_Serie_do_NC_Aplicacao = TDSAC.Codigo_da_serie_Aplicacao
                Tds8.Codigo_da_Serie_do_NC_Manual = TDSAC.Codigo_da_serie_Manual
                Tds8.Codigo_da_Serie_do_NC_Integrado = TDSAC.Codigo_da_serie_Integrado
                Tds8.Estado_da_Serie_NC = Classe.ESTE_DOCUMENTO_TEM_TODAS_SERIES_EM_DIA("NC", Usa_Manual, Usa_Integrado)
            ElseIf TDSAC.Codigo_Tipo = "VD" Then
                Tds8.CodigoTipoDocumentoNome_do_VD = TDSAC.Codigo_Tipo
                Tds8.Codigo_da_Serie_do_VD_Aplicacao = TDSAC.Codigo_da_serie_Aplicacao
                Tds8.Codigo_da_Serie_do_VD_Manual = TDSAC.Codigo_da_serie_Manual
                Tds8.Codigo_da_Serie_do_VD_Integrado = TDSAC.Codigo_da_serie_Integrado
                Tds8.Estado_da_Serie_VD = Classe.ESTE_DOCUMENTO_TEM_TODAS_SERIES_EM_DIA("VD", Usa_Manual, Usa_Integrado)

            End If


        Loop

        ' For example, if only RC's check returned False, the combined state is False. If the
        ' table has no NC row, NC keeps its initial True and does not affect the result.
        Tds8.Estado_da_Serie_TODAs = Tds8.Estado_da_Serie_FT And Tds8.Estado_da_Serie_RE And Tds8.Estado_da_Serie_NE And Tds8.Estado_da_Serie_VD And Tds8.Estado_da_Serie_AC And Tds8.Estado_da_Serie_RC And Tds8.Estado_da_Serie_RG And Tds8.Estado_da_Serie_NC
        Return Tds8
        Finally
            ' Close runs both after Return and when any step inside Try throws.
            ConexaoADO.Close()
        End Try
    End Function
End Class
