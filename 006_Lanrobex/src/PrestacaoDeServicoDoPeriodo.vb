' Totals one day's confirmed records of tb011VendasServicos. The two-argument constructor runs the
' query, sums the sale, client, cash, bank and discount columns row by row and stores the sums and
' the row count in the properties; the one-argument constructor leaves them all at zero.
Imports System.Data.OleDb
Public Class PrestacaoDeServicoDoPeriodo
    'TERMINADO
    '15 DE AGOSTO DE 2016
    Property Valor_Caixa As Double
    Property Valor_Banco As Double
    Property Valor_Cliente As Double
    Property Valor_Desconto As Double
    Property Valor_Total As Double
    Property Numero_de_Vendas As Integer

    Private Property String_de_conexao_local80 As String
    Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    Sub New(String_de_conexao_local50 As String, Data50 As Date)
        Me.String_de_conexao_local80 = String_de_conexao_local50
        Dim selecao_local As String
        Dim Criterio_local As String
        Dim Comando_local50 As String
        Dim ligacao_local As New OleDbConnection
        Dim comando_local As New OleDbCommand
        ligacao_local.ConnectionString = Me.String_de_conexao_local80
        ligacao_local.Open()
        Dim selecao_linha1_local As String
        selecao_linha1_local = "ValorVenda, ValorCliente, ValorCaixa, ValorBanco, Desconto"
        selecao_local = selecao_linha1_local
        ' Equality on DataRegistoDiario, so a Data50 carrying a time of day only matches rows
        ' stored with that exact value.
        Criterio_local = " where Confirmada = True and DataRegistoDiario = ?"
        Comando_local50 = "SELECT " & selecao_local & " FROM tb011VendasServicos" & Criterio_local & ""
        comando_local.CommandText = Comando_local50
        comando_local.CommandType = CommandType.Text
        comando_local.Connection = ligacao_local
        comando_local.Parameters.Add("?", OleDbType.Date).Value = Data50
        Dim leitor_local As OleDbDataReader = comando_local.ExecuteReader

        Dim total_caixa50 As Double = 0
        Dim total_banco50 As Double = 0
        Dim total_Cliente50 As Double = 0
        Dim Total_vendas50 As Double = 0
        Dim Desconto50 As Double = 0
        Dim Contadum50 As Integer = 0

        While leitor_local.Read
            Contadum50 += 1
            ' GetDouble does no conversion, so each of these five columns must hold a Double and
            ' not be null, or the read throws.
            Dim Valor_de_venda50 As Double = leitor_local.GetDouble(0)
            Dim Valor_Cliente50 As Double = leitor_local.GetDouble(1)
            Dim Valor_Caixa50 As Double = leitor_local.GetDouble(2)
            Dim Valor_do_Banco50 As Double = leitor_local.GetDouble(3)
            Dim Desconto55 As Double = leitor_local.GetDouble(4)

            total_caixa50 += Valor_Caixa50
            total_banco50 += Valor_do_Banco50
            total_Cliente50 += Valor_Cliente50
            Total_vendas50 += Valor_de_venda50
            Desconto50 += Desconto55
        End While

        ligacao_local.Close()


        ' With no matching rows every total and Numero_de_Vendas stay 0.
        Me.Valor_Total = Total_vendas50
        Me.Valor_Caixa = total_caixa50
        Me.Valor_Banco = total_banco50
        Me.Valor_Cliente = total_Cliente50
        Me.Valor_Desconto = Desconto50
        Me.Numero_de_Vendas = Contadum50


    End Sub

End Class
