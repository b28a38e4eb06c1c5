''' <summary>
''' Works out how much of one kilapi has been paid, by summing its non-cancelled instalments from
''' tb08KilapiDadoPgmto and comparing that sum with the kilapi's total value, which it gets through
''' KilapiDado. The connection string given to the constructor is reused for the query, for the
''' KilapiDado lookup and for the returned object. The result carries the total, paid and remaining
''' amounts, the paid percentage and a text state. For example, a total of 1000 with paid
''' instalments of 200 and 50 gives Valor_ja_Pago 250, Valor_Faltante 750, Percentagem_ja_Paga 25
''' and Estado "Pago (25%)". With no paid instalments, Estado is "Não Pago". The connection is
''' closed in the Finally block even when a step throws.
''' </summary>
Public Class KIlapiDadoTodosDetalhesKKKKKK
    Public Property Id_kIL As String
    Public Property Id_Cli As String
    Public Property Valor_Total As Double
    Public Property Valor_ja_Pago As Double
    Public Property Valor_Faltante As Double
    Public Property Valor_do_Juros As Double
    Public Property Taxa_do_Juros As Double
    Public Property Percentagem_ja_Paga As Double
    Public Property Estado As String
    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    Public Function BUSCAR_ESTADO_DE_UM_KILAPI(ByVal Codigo_do_Kilapi50 As String) As KIlapiDadoTodosDetalhesKKKKKK
        Dim Sql_comand, Campos_da_tabela_principal, Condicao As String
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()
        Try
        Campos_da_tabela_principal = "ValorDaPrestacao, RegistoAnulado"
        Condicao = " where CodigoKilapiDado = ?"
        Sql_comand = "SELECT " & Campos_da_tabela_principal & " FROM tb08KilapiDadoPgmto" & Condicao & ""
        Comando.CommandText() = Sql_comand
        Comando.CommandType() = CommandType.Text
        Comando.Connection() = Conexao
        Comando.Parameters.AddWithValue("?", If(Codigo_do_Kilapi50, ""))
        Dim LeitorBaseDeDados = Comando.ExecuteReader()
        Dim Objecto_kilapi = New KilapiDado(Me.String_de_conexao_local80)
        Dim Objecto_do_Ultimo_kilapi = New KilapiDado(Me.String_de_conexao_local80)
        Objecto_do_Ultimo_kilapi = Objecto_kilapi.BUSCAR_UM_KILAPI_POR_CODIGO_KILAPI(Codigo_do_Kilapi50)

        Dim Valor_Acumulado = 0.0
        While LeitorBaseDeDados.Read()
            Dim Valor_da_Prestacao = LeitorBaseDeDados.GetDouble(0)
            Dim Estado_do_Registo_anulado = LeitorBaseDeDados.GetBoolean(1)
            If Estado_do_Registo_anulado = False Then
                Valor_Acumulado = Valor_Acumulado + Valor_da_Prestacao
            End If
        End While
        Dim Valor_que_falta_Pagar As Double
        Valor_que_falta_Pagar = CDbl(Objecto_do_Ultimo_kilapi.ValorKilapi) - Valor_Acumulado
        Dim Objecto_kilapi_detalhado As New KIlapiDadoTodosDetalhesKKKKKK(Me.String_de_conexao_local80)
        Objecto_kilapi_detalhado.Id_Cli = Objecto_do_Ultimo_kilapi.CodigoCliente
        Objecto_kilapi_detalhado.Id_kIL = Codigo_do_Kilapi50

        Objecto_kilapi_detalhado.Percentagem_ja_Paga = FormatNumber(Valor_Acumulado / CDbl(Objecto_do_Ultimo_kilapi.ValorKilapi) * 100, 2)
        If CDbl(Objecto_do_Ultimo_kilapi.ValorKilapi) = Valor_que_falta_Pagar Then
            Objecto_kilapi_detalhado.Estado = "Não Pago"
        Else
            Objecto_kilapi_detalhado.Estado = "Pago (" & CStr(Objecto_kilapi_detalhado.Percentagem_ja_Paga) & "%)"
        End If
        Objecto_kilapi_detalhado.Valor_Total = CDbl(Objecto_do_Ultimo_kilapi.ValorKilapi)
        Objecto_kilapi_detalhado.Valor_ja_Pago = Valor_Acumulado
        Objecto_kilapi_detalhado.Valor_Faltante = Valor_que_falta_Pagar
        Return Objecto_kilapi_detalhado
        Finally
            Conexao.Close()
        End Try
    End Function

End Class
