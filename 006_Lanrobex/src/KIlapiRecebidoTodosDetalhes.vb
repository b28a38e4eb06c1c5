' Builds payment-status summaries for a kilapi record by combining the record, fetched through
' KilapiRecebido222, with its payment rows in tb08KilapiRecebidoPgmto. BUSCAR_ESTADO_DE_UM_KILAPI
' adds up the instalment values of those rows and subtracts the sum from the record's total. It
' returns a new instance holding the totals, the remaining amount, the percentage paid and a
' status text. LISTAR_TODOS_KILAPI_DADOS11 queries the same table and calls
' BUSCAR_ESTADO_DE_UM_KILAPI for each row it reads. Each method opens its own connection from the
' string given to the constructor.
Imports Lanrobex.KilapiRecebido222
Imports System.Data.OleDb
Imports Torvalor.Buscas

Public Class KIlapiRecebidoTodosDetalhes

    Public Property Id_kIL As String
    Public Property Id_Cli As String
    Public Property Valor_Total As Double
    Public Property Valor_ja_Pago As Double
    Public Property Valor_Faltante As Double
    Public Property Valor_do_Juros As Double
    Public Property Taxa_do_Juros As Double
    Public Property Percentagem_ja_Paga As Double
    Public Property Estado As String
    ''' <summary>
    ''' Connection string from the constructor. Each query method opens and closes its own
    ''' OleDbConnection with it, so no connection stays open between calls.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' Returns one entry per payment row that matches the given debt code. For each row the debt
    ''' code is passed to BUSCAR_ESTADO_DE_UM_KILAPI, and the summary it returns is added. The list
    ''' is empty when no row matches, and a Nothing code is sent as "".
    ''' </summary>
    Public Function LISTAR_TODOS_KILAPI_DADOS11(ByVal Codigo_do_Kilapi50 As String) As List(Of KIlapiRecebidoTodosDetalhes)
        Dim Comando_Local As OleDbCommand = New OleDbCommand
        Using Conexao_Local As OleDbConnection = New OleDbConnection
        Conexao_Local.ConnectionString = String_de_conexao_local80
        Conexao_Local.Open()
        Dim coldetails As String = "CodigoKilapiRecebidoPgmto"
        Dim todos As String = " where CodigoKilapiRecebido = ?"
        Dim texto_de_pesquisa_local As String = "SELECT " & coldetails & " FROM tb08KilapiRecebidoPgmto" & todos & ""
        Comando_Local.CommandText = texto_de_pesquisa_local
        Comando_Local.CommandType = CommandType.Text
        Comando_Local.Connection = Conexao_Local
        ' OleDb binds ? placeholders by position, not by name, so this one parameter fills the
        ' single ? in the WHERE clause.
        Comando_Local.Parameters.AddWithValue("@CodigoKilapiRecebido", If(Codigo_do_Kilapi50, ""))
        Using Leitor_Local As OleDbDataReader = Comando_Local.ExecuteReader
        Dim Lista As List(Of KIlapiRecebidoTodosDetalhes) = New List(Of KIlapiRecebidoTodosDetalhes)
        Dim Numeros As Integer
        Numeros = 0
        While Leitor_Local.Read
            Numeros = Numeros + 1
            Dim Contribuinte_KILAPI As KIlapiRecebidoTodosDetalhes = New KIlapiRecebidoTodosDetalhes(String_de_conexao_local80)
            Contribuinte_KILAPI = BUSCAR_ESTADO_DE_UM_KILAPI(Codigo_do_Kilapi50)
            Lista.Add(Contribuinte_KILAPI)
        End While
        Conexao_Local.Close()

        Return Lista
        End Using
        End Using

    End Function
    ''' <summary>
    ''' Sums ValorDaPrestacao over every payment row for the code and compares the sum with
    ''' ValorKilapi from the kilapi record. Example: a total of 1000 with rows of 250 and 150 gives
    ''' 400 paid, 600 remaining, Percentagem_ja_Paga 40 and Estado "Pago (40%)".
    ''' </summary>
    Public Function BUSCAR_ESTADO_DE_UM_KILAPI(ByVal Codigo_do_Kilapi50 As String) As KIlapiRecebidoTodosDetalhes

        Dim Comando_Local As OleDbCommand = New OleDbCommand
        Using Conexao_Local As OleDbConnection = New OleDbConnection
        Conexao_Local.ConnectionString = String_de_conexao_local80
        Conexao_Local.Open()

        Dim pc As String = "CodigoKilapiRecebidoPgmto, CodigoKilapiRecebido, CodigoCaeNata, CodigoFornecedor,"
        Dim lp = "ValorDaPrestacao, DescontoDaPrestacao, DataRegistoDiario, UsernameRecebe,"
        Dim sc = "CodigoVendaOuPS, CodigoDocumentoAGT, NumeroDaPrestacao, RegistoAnulado, UsuarioMesmo"
        ' The fragments join through their trailing commas into one column list, which puts
        ' ValorDaPrestacao at ordinal 4, the column the loop below reads.
        Dim RecolherDetalhesDeUmContribuinteParaActualizar As String = pc & lp & sc
        Dim codigo_local As String = " where CodigoKilapiRecebido = ?"
        Dim texto_de_pesquisa_local As String = "SELECT " & RecolherDetalhesDeUmContribuinteParaActualizar & " FROM tb08KilapiRecebidoPgmto" & codigo_local & ""
        Comando_Local.CommandText = texto_de_pesquisa_local
        Comando_Local.CommandType = CommandType.Text
        Comando_Local.Connection = Conexao_Local
        Comando_Local.Parameters.AddWithValue("@CodigoKilapiRecebido", If(Codigo_do_Kilapi50, ""))
        Using Leitor_Local As OleDbDataReader = Comando_Local.ExecuteReader

        Dim LocalK222 As KilapiRecebido222 = New KilapiRecebido222(String_de_conexao_local80)
        Dim LocalK22222 As KilapiRecebido222 = New KilapiRecebido222(String_de_conexao_local80)


        ' The kilapi record supplies the total (ValorKilapi) and the supplier code. It is fetched
        ' once, before the payment rows are summed.
        LocalK22222 = LocalK222.BUSCAR_UM_KILAPI_POR_CODIGO_KILAPI(Codigo_do_Kilapi50)
        Dim Valor_do_kILAPI As Double = LocalK22222.ValorKilapi()
        Dim Valor_PagoJ As Double = 0

        While Leitor_Local.Read

            Dim Valor_PPPPPPPPPPP As Double = Leitor_Local.GetDouble(4)
            Valor_PagoJ = Valor_PagoJ + Valor_PPPPPPPPPPP

        End While
        Conexao_Local.Close()

        Dim Valor_do_kILAPI_por_Pagar As Double = Valor_do_kILAPI - Valor_PagoJ

        Dim KilapiRec22 As KIlapiRecebidoTodosDetalhes = New KIlapiRecebidoTodosDetalhes(String_de_conexao_local80)

        KilapiRec22.Id_Cli = LocalK22222.CodigoFornecedor()
        KilapiRec22.Id_kIL = Codigo_do_Kilapi50

        ' FormatNumber rounds to two decimals and returns text, which becomes a Double again on
        ' assignment, so 400 of 1000 gives 40.
        KilapiRec22.Percentagem_ja_Paga = FormatNumber((Valor_PagoJ / Valor_do_kILAPI) * 100, 2)

        ' The remaining amount equals the total exactly when the summed payments come to zero. Any
        ' recorded payment, even a partial one, produces the "Pago (...%)" form.
        If Valor_do_kILAPI = Valor_do_kILAPI_por_Pagar Then
            KilapiRec22.Estado = "Não Pago"
        Else
            KilapiRec22.Estado = "Pago (" & KilapiRec22.Percentagem_ja_Paga & "%)"
        End If
        KilapiRec22.Valor_Total = LocalK22222.ValorKilapi()
        KilapiRec22.Valor_ja_Pago = Valor_PagoJ
        KilapiRec22.Valor_Faltante = Valor_do_kILAPI_por_Pagar
        Return KilapiRec22
        End Using
        End Using

    End Function

End Class
