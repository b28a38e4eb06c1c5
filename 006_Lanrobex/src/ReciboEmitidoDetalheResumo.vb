' Builds a payment summary for one receipt. The constructor totals the discount and debt columns
' of every detail row that matches the receipt code. It then derives the instalment amount, its
' percentage, the amount to pay and the residual, and stores them all in the properties.
Imports System.Data.OleDb
Public Class ReciboEmitidoDetalheResumo
    Public Property Taxa_da_parcela As Double
    Public Property Valor_desconto As Double
   
    Public Property Valor_da_Divida As Double
    Public Property Valor_da_parcela As Double
    Public Property Valor_a_pagar As Double
    Public Property Valor_Residual As Double
    Public Property Numero_de_facturas As Integer
   
    Private Property String_de_conexao_local80 As String


    ''' <summary>
    ''' The third argument is read as a percentage when the fourth is "TAXA" in any letter case, and
    ''' otherwise as an absolute instalment amount.
    ''' </summary>
    Public Sub New(ByVal String_de_conexao_local50 As String, ByVal Codigo_Recibo50 As String, ByVal Taxa_da_parcela_ou_Valor50 As Double, ByVal Unidade_Valor_Ou_Taxa50 As String)
        'IMPORTANTE :  A taxa é em percentagem!!!!!!!!!!!!
        String_de_conexao_local80 = String_de_conexao_local50

        Dim Conexao_local As New OleDbConnection
        Dim comand_local As New OleDbCommand
        Dim Dr As OleDbDataReader
        Dim Instrução_sql As String
        Dim Lista_de_campos = "DescontoFinanceiro, ValorDaDivida"


        Dim Valor_da_divida50 As Double
        Dim Valor_Desconto50 As Double

        Dim Condição = " where CodigoRecibo = ?"
        Dim contador As Integer = 0


        Conexao_local.ConnectionString = String_de_conexao_local80

        Try
        Conexao_local.Open()

        Instrução_sql = "SELECT " & Lista_de_campos & " FROM tb100RecibosDePagamentoDetalhes" & Condição & ""

        comand_local.CommandText = Instrução_sql
        comand_local.CommandType = CommandType.Text
        ' A null receipt code is sent as an empty string to fill the single positional ? in the
        ' where clause.
        comand_local.Parameters.AddWithValue("?", If(Codigo_Recibo50, ""))
        comand_local.Connection = Conexao_local

        Dr = comand_local.ExecuteReader
        Valor_da_divida50 = 0.0
        Valor_Desconto50 = 0.0
        Do While Dr.Read
            contador = contador + 1
            Dim Valor_Desconto_linha As Double = CDbl(Dr(0))
            Dim Valor_da_Divida As Double = CDbl(Dr(1))
            Valor_Desconto50 = Valor_Desconto50 + Valor_Desconto_linha
            Valor_da_divida50 = Valor_da_divida50 + Valor_da_Divida
        Loop

        Finally
            ' The reader is still unset if opening or querying fails, hence the check before
            ' closing.
            If Dr IsNot Nothing Then Dr.Close()
            Conexao_local.Close()
        End Try

        Me.Valor_da_Divida = Valor_da_divida50

        If UCase(Unidade_Valor_Ou_Taxa50) = "TAXA" Then

            Me.Taxa_da_parcela = Taxa_da_parcela_ou_Valor50
            ' For example, a debt of 1000 at rate 25 gives an instalment of 250.
            Me.Valor_da_parcela = (Me.Valor_da_Divida) * (Me.Taxa_da_parcela / 100)

        Else
            Me.Valor_da_parcela = Taxa_da_parcela_ou_Valor50

            ' With zero debt the percentage is left at 0. Otherwise it is rounded to two decimals,
            ' so 250 of 1000 gives 25.
            If Me.Valor_da_Divida <> 0 Then
                Me.Taxa_da_parcela = FormatNumber((Me.Valor_da_parcela / Me.Valor_da_Divida) * 100, 2)
            End If
        End If

        Me.Numero_de_facturas = contador
        Me.Valor_desconto = Valor_Desconto50
        ' The discount reduces the instalment, not the debt. For example, debt 1000, instalment
        ' 250 and discount 10 give 240 to pay and a residual of 750.
        Me.Valor_a_pagar = Me.Valor_da_parcela - Me.Valor_desconto
        Me.Valor_Residual = Me.Valor_da_Divida - Me.Valor_da_parcela
    End Sub
End Class
