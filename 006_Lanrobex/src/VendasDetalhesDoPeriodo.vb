Imports System.Data.OleDb

''' <summary>
''' Totals one day's sales from tb03VendasMercadoria. All the work runs in the constructor; the
''' properties only hold the results.
''' </summary>
Public Class VendasDetalhesDoPeriodo
    Public Property Valor_Caixa As Double 'foi efectuado no caixa
    Public Property Valor_Banco As Double 'foi efectuado por multicaixa ou cheque
    Public Property Valor_Cliente As Double 'divida do cliente
    Public Property Valor_Total As Double
    Public Property Numero_de_Vendas As Integer
    Private Property String_de_conexao_local80 As String

    Sub New(String_de_conexao_local50 As String, Data50 As Date)
        String_de_conexao_local80 = String_de_conexao_local50
        'determinando as variaves
        Dim texto_sql As String
        Dim texto_select As String
        Dim coneccao As New OleDbConnection
        Dim comando As New OleDbCommand

        'preparando a conexao
        coneccao.ConnectionString = String_de_conexao_local80
        coneccao.Open()

        'preparar a string que fara o SELECT
        texto_select = "ValorVenda, ValorCliente, ValorCaixa, ValorBanco"

        'prepara a string que traz a condicao do SELECT
        Dim Condicao As String = " where DataRegistoDiario = CDATE('" & Data50 & "')"

        'preparando o texto SQL que faz o select e traz as contas
        texto_sql = "SELECT " & texto_select & " FROM tb03VendasMercadoria" & Condicao & ""

        'preparando o Command
        comando.CommandText = texto_sql
        comando.CommandType = CommandType.Text
        comando.Connection = coneccao

        'preparando um reader para fazer a consulta
        Dim Leitor As OleDbDataReader
        Leitor = comando.ExecuteReader

        'somando os valores das vendas
        Dim totalCaixa, totalBanco, totalCliente, valorTotal, ValorVenda, ValorCaixa, ValorBanco, ValorCliente As Double
        Dim voume As Integer
        totalCaixa = 0
        totalBanco = 0
        totalCliente = 0
        valorTotal = 0
        voume = 0
        ' With no rows for the date, every total and Numero_de_Vendas stay 0.
        Try
        While Leitor.Read
            voume = voume + 1
            ' Indexes follow the order in texto_select: 0 ValorVenda, 1 ValorCliente, 2
            ' ValorCaixa, 3 ValorBanco. Reordering that list without these reads mixes up the
            ' totals. A null value makes GetDouble throw.
            ValorVenda = Leitor.GetDouble(0)
            ValorCliente = Leitor.GetDouble(1)
            ValorBanco = Leitor.GetDouble(3)
            ValorCaixa = Leitor.GetDouble(2)
            totalCaixa = totalCaixa + ValorCaixa
            totalBanco = totalBanco + ValorBanco
            totalCliente = totalCliente + ValorCliente
            valorTotal = valorTotal + ValorVenda
        End While
        Finally
        'fechando a conexao
        Leitor.Close()
        coneccao.Close()
        End Try

        'retornando
        Me.Valor_Total = valorTotal
        ' Valor_Total sums ValorVenda on its own, not the three parts. A row with ValorVenda 100,
        ' ValorCaixa 60 and ValorBanco 30 adds 100 here, although its parts add up to 90.
        Me.Valor_Caixa = totalCaixa
        Me.Valor_Banco = totalBanco
        Me.Valor_Cliente = totalCliente
        Me.Numero_de_Vendas = voume
    End Sub
End Class
