' Summarises the money movements in table tb08Gastos, skipping rows where Excluido is set, into
' entry, exit and balance figures for cash (ValorCaixa) and bank (ValorBanco). Each query method
' opens its own connection, reads the matching rows once, and sorts every row into entries or
' exits by its Operacao column. The results go into a new GastosCalculador, not into the instance
' that was called. The only state shared between calls is the connection string held by the
' instance.
Imports System.Data.OleDb
Public Class GastosCalculador
    'PEGAR NOS VALORES DE UM DETERMINADO PERIODO
    Public Entradas_Banco As Double
    Public Saidas_Banco As Double
    ''' <summary>
    ''' Each Saldo field is entries minus exits for its channel, so it goes negative when exits are
    ''' larger.
    ''' </summary>
    Public Saldo_Banco As Double

    Public Entradas_Caixa As Double
    Public Saidas_Caixa As Double
    Public Saldo_Caixa As Double

    ''' <summary>
    ''' The totals add cash and bank figures together, so Saldo_Total always equals Saldo_Caixa plus
    ''' Saldo_Banco.
    ''' </summary>
    Public Entradas_Tatais As Double
    Public Saidas_Totais As Double
    Public Saldo_Total As Double

    ''' <summary>
    ''' The query methods read this connection string and pass it on to the result object they
    ''' build.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Totals only the rows whose DataRegistoDiario matches the given date string, and leaves the
    ''' fields of Me unchanged.
    ''' </summary>
    Public Function BUSCA_SALDO_DE_HOJE(ByVal Data_Diario50 As String) As GastosCalculador
        'INICIA O OLEDDBCONTION'''''''''''''''''''''''''''''''''''''''''''''''''
        Using Conexao_local50 As New OleDbConnection
        Dim Coando_local50 As New OleDbCommand
        Conexao_local50.ConnectionString = Me.String_de_conexao_local80
        Conexao_local50.Open()
        '--------------------------------------------------------------------------------------------------
        'campos
        Dim campos_local80 As String = "ValorGasto, ValorCaixa, ValorBanco, Operacao"
        'CONDICIONAL
        Dim condicionais_local10 As String = " Where Excluido = False and DataRegistoDiario = cdate(?)"
        'Passar as odens em SQL para o comando
        Dim sqlc50 As String = "SELECT " & campos_local80 & " FROM tb08Gastos" & condicionais_local10 & ""
        Coando_local50.CommandText = sqlc50
        ' The database's cdate turns the text into a date, so the string must be in a format it
        ' can read. Nothing is sent as an empty string rather than a null parameter.
        Coando_local50.Parameters.AddWithValue("?", If(Data_Diario50, ""))
        Coando_local50.CommandType = CommandType.Text
        Coando_local50.Connection = Conexao_local50
        '    'rececoes de dados
        Dim resultados50 As OleDbDataReader = Coando_local50.ExecuteReader
        'atribuição de valores
        Dim Lista_de_Gastos As New List(Of Gastos)
        Dim Gastos_local50 As Gastos
        Dim Entradas_banco_local50 As Double = 0
        Dim Saidas_banco_local50 As Double = 0
        Dim Entredas_caixa_local50 As Double = 0
        Dim Saidas_caixa_local50 As Double = 0

        ' When no rows match, the loop never runs and every returned figure is zero.
        While resultados50.Read
            ' GetDouble and GetString do not convert values, so a Null or differently typed column
            ' throws an exception here; the Using block still disposes the connection.
            Dim VALOR_GASTO_local50 As Double = resultados50.GetDouble(0)
            Dim VALOR_CAIXA_local50 As Double = resultados50.GetDouble(1)
            Dim VALOR_BANCO_local50 As Double = resultados50.GetDouble(2)
            Dim TIPO_Operacao_local50 As String = resultados50.GetString(3)
            ' Only the exact text "Entrada" counts as an entry, and every other Operacao value is
            ' treated as an exit.
            If TIPO_Operacao_local50 = "Entrada" Then
                Entredas_caixa_local50 += VALOR_CAIXA_local50
                Entradas_banco_local50 += VALOR_BANCO_local50
            Else
                Saidas_caixa_local50 += VALOR_CAIXA_local50
                Saidas_banco_local50 += VALOR_BANCO_local50
            End If

        End While
        'FECGAR A CONEXAO
        Conexao_local50.Close()

        'FINALMENTE
        Dim Obj As New GastosCalculador(String_de_conexao_local80)
        'preenchendo as variaveis publicas
        Obj.Entradas_Banco = Entradas_banco_local50
        Obj.Saidas_Banco = Saidas_banco_local50
        ' For example, an "Entrada" row with 50 bank and 100 cash plus an exit row with 20 bank
        ' and 30 cash gives Saldo_Banco 30 and Saldo_Caixa 70.
        Obj.Saldo_Banco = Entradas_banco_local50 - Saidas_banco_local50
        Obj.Entradas_Caixa = Entredas_caixa_local50
        Obj.Saidas_Caixa = Saidas_caixa_local50
        Obj.Saldo_Caixa = Entredas_caixa_local50 - Saidas_caixa_local50
        ''----------------------------------------------------------------------
        Obj.Entradas_Tatais = Obj.Entradas_Caixa + Obj.Entradas_Banco
        Obj.Saidas_Totais = Obj.Saidas_Caixa + Obj.Saidas_Banco
        Obj.Saldo_Total = Obj.Entradas_Tatais - Obj.Saidas_Totais
        Return Obj
        End Using
    End Function


    ''' <summary>
    ''' Uses the same aggregation as BUSCA_SALDO_DE_HOJE but filters on CodigoCaixa alone, so it
    ''' covers every date for that caixa. A change to the summing rules in one method needs to be
    ''' made in the other as well.
    ''' </summary>
    Public Function BUSCA_SALDO_DESTA_CAIXA(ByVal Codigo_Caixa50 As String) As GastosCalculador
        'INICIA O OLEDDBCONTION'''''''''''''''''''''''''''''''''''''''''''''''''
        Using Conexao_local50 As New OleDbConnection
        Dim Coando_local50 As New OleDbCommand
        Conexao_local50.ConnectionString = Me.String_de_conexao_local80
        Conexao_local50.Open()
        '--------------------------------------------------------------------------------------------------
        'campos
        Dim campos_local80 As String = "ValorGasto, ValorCaixa, ValorBanco, Operacao"
        'CONDICIONAL
        Dim condicionais_local10 As String = " Where Excluido = False and CodigoCaixa = ?"
        'Passar as odens em SQL para o comando
        Dim sqlc50 As String = "SELECT " & campos_local80 & " FROM tb08Gastos" & condicionais_local10 & ""
        Coando_local50.CommandText = sqlc50
        ' The code is compared to CodigoCaixa as text, which is bound to the single positional ?.
        Coando_local50.Parameters.AddWithValue("?", If(Codigo_Caixa50, ""))
        Coando_local50.CommandType = CommandType.Text
        Coando_local50.Connection = Conexao_local50
        '    'rececoes de dados
        Dim resultados50 As OleDbDataReader = Coando_local50.ExecuteReader
        'atribuição de valores
        Dim Lista_de_Gastos As New List(Of Gastos)
        Dim Gastos_local50 As Gastos
        Dim Entradas_banco_local50 As Double = 0
        Dim Saidas_banco_local50 As Double = 0
        Dim Entredas_caixa_local50 As Double = 0
        Dim Saidas_caixa_local50 As Double = 0

        While resultados50.Read
            Dim VALOR_GASTO_local50 As Double = resultados50.GetDouble(0)
            Dim VALOR_CAIXA_local50 As Double = resultados50.GetDouble(1)
            Dim VALOR_BANCO_local50 As Double = resultados50.GetDouble(2)
            Dim TIPO_Operacao_local50 As String = resultados50.GetString(3)
            If TIPO_Operacao_local50 = "Entrada" Then
                Entredas_caixa_local50 += VALOR_CAIXA_local50
                Entradas_banco_local50 += VALOR_BANCO_local50
            Else
                Saidas_caixa_local50 += VALOR_CAIXA_local50
                Saidas_banco_local50 += VALOR_BANCO_local50
            End If

        End While
        'FECGAR A CONEXAO
        Conexao_local50.Close()

        'FINALMENTE
        Dim Obj As New GastosCalculador(String_de_conexao_local80)
        'preenchendo as variaveis publicas
        Obj.Entradas_Banco = Entradas_banco_local50
        Obj.Saidas_Banco = Saidas_banco_local50
        Obj.Saldo_Banco = Entradas_banco_local50 - Saidas_banco_local50
        Obj.Entradas_Caixa = Entredas_caixa_local50
        Obj.Saidas_Caixa = Saidas_caixa_local50
        Obj.Saldo_Caixa = Entredas_caixa_local50 - Saidas_caixa_local50
        ''----------------------------------------------------------------------
        Obj.Entradas_Tatais = Obj.Entradas_Caixa + Obj.Entradas_Banco
        Obj.Saidas_Totais = Obj.Saidas_Caixa + Obj.Saidas_Banco
        Obj.Saldo_Total = Obj.Entradas_Tatais - Obj.Saidas_Totais
        ' The return happens inside the Using block, so the connection is disposed here even
        ' though it was already closed above.
        Return Obj
        End Using
    End Function


End Class
