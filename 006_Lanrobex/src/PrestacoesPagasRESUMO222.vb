' Builds a list of PrestacoesPagasRESUMO222 values from table tb08KilapiRecebidoPgmto, taking
' every row whose CodigoKilapiRecebido equals the given code. The only method opens a connection
' from the constructor's string and fills one object per row. Its Finally closes that connection
' whether the reading succeeds or throws.
Imports System.Data.OleDb
Public Class PrestacoesPagasRESUMO222
    Public Property Id_Pr As String
    Public Property Id_kIL As String
    Public Property VALOR As Double
    Public Property DATA_REC As Date
    Public Property PRAZO As Date
    Public Property Estado As String
    Public Property PAGO_EM As Date
    Public Property Usuário_ As String

    Private Property String_de_conexao_local80 As String

    Public Sub New(String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' A null code is bound as an empty string; when no row matches, the list comes back empty, and
    ''' DATA_REC and PRAZO are never filled.
    ''' </summary>
    Public Function LISTAR_TODOS_KILAPI_DADOS(ByVal Codigo_do_Kilapi50 As String) As List(Of PrestacoesPagasRESUMO222)
        Dim strsklNoRow As String
        Dim StringDeSELECTcomplete As String
        Dim ConexaoDb As New OleDbConnection
        Dim ComandoDb As New OleDbCommand
        ConexaoDb.ConnectionString = String_de_conexao_local80
        ConexaoDb.Open()
        '///////////////////////////////////SELECT COMMAND///////////////////////////////////////
        strsklNoRow = "CodigoKilapiRecebidoPgmto, CodigoKilapiRecebido, ValorDaPrestacao, DataRegistoDiario, UsernameRecebe, RegistoAnulado"
        Dim StringApartirDeOnde As String = " where CodigoKilapiRecebido = ?"
        StringDeSELECTcomplete = "SELECT " & strsklNoRow & " FROM tb08KilapiRecebidoPgmto" & StringApartirDeOnde & ""
        ComandoDb.CommandText = StringDeSELECTcomplete
        ComandoDb.CommandType = CommandType.Text
        ComandoDb.Connection = ConexaoDb
        ComandoDb.Parameters.AddWithValue("@CodigoKilapiRecebido", If(Codigo_do_Kilapi50, ""))
        Try
        ' Open happens before Try, so if Open fails there is nothing for Finally to close.
        Dim RegistoLido As OleDbDataReader = ComandoDb.ExecuteReader

        Dim ListDasPrestacoesResumo = New List(Of PrestacoesPagasRESUMO222)
        Dim contador_PrestacaoResumo As Integer = 0

        While RegistoLido.Read()

            contador_PrestacaoResumo = contador_PrestacaoResumo + 1

            Dim PrestacaoTemporaria As PrestacoesPagasRESUMO222

            PrestacaoTemporaria = New PrestacoesPagasRESUMO222(String_de_conexao_local80)

            PrestacaoTemporaria.Id_Pr = RegistoLido.GetString(0)
            PrestacaoTemporaria.Id_kIL = RegistoLido.GetString(1)
            ' Rounded through text and converted back: 3.14159 gives "3.14" and stores 3.14, with
            ' the decimal separator taken from the current culture.
            PrestacaoTemporaria.VALOR = FormatNumber(RegistoLido.GetDouble(2), 2)
            PrestacaoTemporaria.PAGO_EM = RegistoLido.GetDateTime(3)
            ' GetString and GetBoolean throw on a null column, and the exception leaves the method
            ' after Finally runs.
            Dim usernameReceptor As String = RegistoLido.GetString(4)
            Dim jaFoiPaga As Boolean = RegistoLido.GetBoolean(5)

            ' Estado is "Pago", with the receiving user, when RegistoAnulado is false; when it is
            ' true, Estado is "N/Pago" and the user is empty.
            If jaFoiPaga = False Then
                PrestacaoTemporaria.Usuário_ = usernameReceptor
                PrestacaoTemporaria.Estado = "Pago"
            Else
                PrestacaoTemporaria.Usuário_ = ""
                PrestacaoTemporaria.Estado = "N/Pago"
            End If

            ListDasPrestacoesResumo.Add(PrestacaoTemporaria)
        End While

        Return ListDasPrestacoesResumo
        Finally
        ConexaoDb.Close()
        End Try
    End Function
End Class
