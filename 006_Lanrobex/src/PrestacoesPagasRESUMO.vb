' Lists the payment rows in table tb08KilapiDadoPgmto for one CodigoKilapiDado as
' PrestacoesPagasRESUMO objects, each a plain holder of values plus a text status.
' LISTAR_TODOS_KILAPI_DADOS opens its own connection from the string given to the constructor,
' reads every matching row, and closes the connection in Finally, even when the query throws.
Imports System.Data.OleDb
Public Class PrestacoesPagasRESUMO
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
    ''' Returns an empty list when no row matches; DATA_REC and PRAZO are left at their defaults.
    ''' </summary>
    Public Function LISTAR_TODOS_KILAPI_DADOS(ByVal Codigo_do_Kilapi50 As String) As List(Of PrestacoesPagasRESUMO)
        Dim strsklNoRow As String
        Dim StringDeSELECTcomplete As String
        Dim ConexaoDb As New OleDbConnection
        Dim ComandoDb As New OleDbCommand
        ConexaoDb.ConnectionString = String_de_conexao_local80
        ConexaoDb.Open()
        Try
        '///////////////////////////////////SELECT COMMAND///////////////////////////////////////
        strsklNoRow = "CodigoKilapiDadoPgmto, CodigoKilapiDado, ValorDaPrestacao, DataRegistoDiario, UsernameRecebe, RegistoAnulado"
        Dim StringApartirDeOnde As String = " where CodigoKilapiDado = ?"
        StringDeSELECTcomplete = "SELECT " & strsklNoRow & " FROM tb08KilapiDadoPgmto" & StringApartirDeOnde & ""
        ComandoDb.CommandText = StringDeSELECTcomplete
        ComandoDb.CommandType = CommandType.Text
        ComandoDb.Connection = ConexaoDb
        ComandoDb.Parameters.AddWithValue("@CodigoKilapiDado", If(Codigo_do_Kilapi50, ""))
        ' Using disposes the reader when the Return inside it leaves the block.
        Using RegistoLido As OleDbDataReader = ComandoDb.ExecuteReader

        Dim ListDasPrestacoesResumo = New List(Of PrestacoesPagasRESUMO)
        Dim contador_PrestacaoResumo As Integer = 0

        While RegistoLido.Read()

            contador_PrestacaoResumo = contador_PrestacaoResumo + 1

            Dim PrestacaoTemporaria As PrestacoesPagasRESUMO

            PrestacaoTemporaria = New PrestacoesPagasRESUMO(String_de_conexao_local80)

            PrestacaoTemporaria.Id_Pr = RegistoLido.GetString(0)
            PrestacaoTemporaria.Id_kIL = RegistoLido.GetString(1)
            ' FormatNumber rounds to two decimals as text, which converts back to Double: 7.456
            ' becomes "7.46", then 7.46.
            PrestacaoTemporaria.VALOR = FormatNumber(RegistoLido.GetDouble(2), 2)
            ' PAGO_EM takes DataRegistoDiario.
            PrestacaoTemporaria.PAGO_EM = RegistoLido.GetDateTime(3)
            Dim usernameReceptor As String = RegistoLido.GetString(4)
            Dim jaFoiPaga As Boolean = RegistoLido.GetBoolean(5)

            ' A row whose RegistoAnulado is false is reported as "Pago" with its receiving user;
            ' otherwise Estado is "N/Pago" and the user is blank.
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
        End Using
        Finally
            ConexaoDb.Close()
        End Try
    End Function

End Class
