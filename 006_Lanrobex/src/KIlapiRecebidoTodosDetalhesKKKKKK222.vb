' Computes the payment status of one kilapi record. Its total and supplier code come from
' KilapiRecebido222. The paid amount is the sum of ValorDaPrestacao over the rows in
' tb08KilapiRecebidoPgmto for that code whose RegistoAnulado flag is false. From these values it
' derives the remaining amount, the percentage paid rounded to two decimals and a status text, and
' returns them in a new instance built with the same connection string. The connection is closed
' in a Finally block, so it is released even when the query or the lookup throws.
Imports Lanrobex.KilapiRecebido222
Imports System.Data.OleDb
Imports Torvalor.Buscas
Public Class KIlapiRecebidoTodosDetalhesKKKKKK222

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

    Public Function BUSCAR_ESTADO_DE_UM_KILAPI(ByVal Codigo_do_Kilapi50 As String) As KIlapiRecebidoTodosDetalhesKKKKKK222
        Dim LocalK222 As KilapiRecebido222 = New KilapiRecebido222(String_de_conexao_local80)


        Dim Comando_Local As OleDbCommand = New OleDbCommand
        Dim Conexao_Local As OleDbConnection = New OleDbConnection
        Conexao_Local.ConnectionString = String_de_conexao_local80
        Dim Valor_PagoJ As Double = 0
        Dim LocalK22222 As KilapiRecebido222 = New KilapiRecebido222(String_de_conexao_local80)
        Try
        Conexao_Local.Open()

        Dim pc As String = "ValorDaPrestacao, RegistoAnulado"
        Dim codigo_local As String = " where CodigoKilapiRecebido = ?"
        Dim texto_de_pesquisa_local As String = "SELECT " & pc & " FROM tb08KilapiRecebidoPgmto" & codigo_local & ""
        Comando_Local.CommandText = texto_de_pesquisa_local
        Comando_Local.CommandType = CommandType.Text
        Comando_Local.Connection = Conexao_Local
        Comando_Local.Parameters.AddWithValue("@CodigoKilapiRecebido", If(Codigo_do_Kilapi50, ""))
        Using Leitor_Local As OleDbDataReader = Comando_Local.ExecuteReader

        ' The kilapi record is fetched while the reader is open. Its ValorKilapi is the total that
        ' every later figure is measured against.
        LocalK22222 = LocalK222.BUSCAR_UM_KILAPI_POR_CODIGO_KILAPI(Codigo_do_Kilapi50)

        While Leitor_Local.Read

            Dim Valor_PPPPPPPPPPP As Double = Leitor_Local.GetDouble(0)
            Dim Estado_Anulado22 As Boolean = Leitor_Local.GetBoolean(1)
            ' Payment rows marked as annulled are skipped. Example: rows of 300 (active) and 200
            ' (annulled) against a total of 1000 give 300 paid, 700 remaining, 30% and Estado
            ' "Pago (30%)".
            If Estado_Anulado22 = False Then Valor_PagoJ = Valor_PagoJ + Valor_PPPPPPPPPPP

        End While
        End Using
        Finally
        Conexao_Local.Close()
        End Try

        Dim Valor_do_kILAPI_por_Pagar As Double = LocalK22222.ValorKilapi() - Valor_PagoJ

        Dim KilapiRec22 As KIlapiRecebidoTodosDetalhesKKKKKK222 = New KIlapiRecebidoTodosDetalhesKKKKKK222(String_de_conexao_local80)

        KilapiRec22.Id_Cli = LocalK22222.CodigoFornecedor()
        KilapiRec22.Id_kIL = Codigo_do_Kilapi50

        KilapiRec22.Percentagem_ja_Paga = FormatNumber((Valor_PagoJ / LocalK22222.ValorKilapi()) * 100, 2)

        ' Status is "Não Pago" only when the non-annulled payments add up to zero, because only
        ' then does the remaining amount equal the total.
        If LocalK22222.ValorKilapi() = Valor_do_kILAPI_por_Pagar Then
            KilapiRec22.Estado = "Não Pago"
        Else
            KilapiRec22.Estado = "Pago (" & KilapiRec22.Percentagem_ja_Paga & "%)"
        End If
        KilapiRec22.Valor_Total = LocalK22222.ValorKilapi()
        KilapiRec22.Valor_ja_Pago = Valor_PagoJ
        KilapiRec22.Valor_Faltante = Valor_do_kILAPI_por_Pagar


        Return KilapiRec22
    End Function


End Class
