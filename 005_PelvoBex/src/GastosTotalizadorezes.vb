''' <summary>
''' Sums rows of tb08Gastos, either within a date range or for one CodigoCaixa, into a new instance
''' whose six properties hold entrada and saída totals: overall, caixa and banco. Each shared
''' function opens its own OleDb connection from the shared connection string and runs a
''' parameterised SELECT over rows not flagged Excluido. It then reads the rows once, adding to
''' local Doubles, and copies those sums into the result. A row whose upper-cased Operacao is
''' ENTRADA feeds the entrada totals; every other row feeds saída.
''' </summary>
Public Class GastosTotalizadorezes

    ''' <summary>
    ''' Both dates are inclusive bounds, because BETWEEN keeps the end points. With no matching
    ''' rows, every total comes back as zero.
    ''' </summary>
    Public Shared Function TOTALIZAR_GASTOS_POR_PERIODO(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date) As GastosTotalizadorezes

        Dim Conn1 As New OleDb.OleDbConnection
        Dim COMANDO01 As New OleDb.OleDbCommand
        Conn1.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ' The connection opens before the Try, so if Open fails the Finally does not run and the
        ' exception goes straight to the caller.
        Conn1.Open()
        Try

        'DEFINO OS CAMPOS QUE VOU QUERER
        Dim Campos As String = "ValorGasto, ValorCaixa, ValorBanco, Operacao, CodigoCaixa"

        'DEFINO AS CONDIÇÕES
        Dim Condicoes1 As String = String.Empty
        ' CDATE turns DataRegistoDiario into a date before the comparison. OleDb binds ?
        ' placeholders by position, not by name, so the two parameters below must stay in
        ' start-then-end order.
        Dim Condicoes2 As String = "CDATE(DataRegistoDiario) BETWEEN ? AND ?"
        Condicoes1 = " WHERE Excluido = False and " & Condicoes2 & ""

        'PREPARO A QUEY QUE VOU EXECUTAR
        Dim QUERY As String = "SELECT " & Campos & " FROM tb08Gastos" & Condicoes1 & ""

        COMANDO01.CommandText = QUERY
        COMANDO01.CommandType = CommandType.Text
        COMANDO01.Connection = Conn1
        COMANDO01.Parameters.Add("@DataInicio", OleDb.OleDbType.Date).Value = Data_Inicio50
        COMANDO01.Parameters.Add("@DataFim", OleDb.OleDbType.Date).Value = Data_Fim50

        Dim READER1 As OleDb.OleDbDataReader = COMANDO01.ExecuteReader

        'PARA CADA CONTEÚDO QUE ESTÁ ARMAIZENADO NO READER
        Dim Valor_Entrada_total As Double = 0
        Dim Valor_Entrada_Banco As Double = 0
        Dim Valor_Entrada_Caixa As Double = 0

        Dim Valor_Saida_total As Double = 0
        Dim Valor_Saida_Banco As Double = 0
        Dim Valor_Saida_Caixa As Double = 0

        While READER1.Read

            ' These assignments convert the row values to Double implicitly, so a DBNull in
            ' ValorGasto, ValorCaixa or ValorBanco raises a cast error and aborts the whole total.
            Dim ValorGasto As Double = READER1.Item(0)
            Dim ValorCaixa As Double = READER1.Item(1)
            Dim ValorBanco As Double = READER1.Item(2)

            ' UCase makes the match case-insensitive, so "entrada" and "Entrada" both count as
            ' entries. Any other text, including an empty value, falls to Case Else and counts as
            ' saída.
            Dim Operacao As String = UCase(READER1.Item(3))
            Dim codigo_caixa As String = READER1.Item(4).ToString()

            Select Case Operacao
                Case "ENTRADA"

                    Valor_Entrada_Caixa += ValorCaixa
                    Valor_Entrada_Banco += ValorBanco
                    ' Example: an ENTRADA row (100, caixa 60, banco 40) and a SAIDA row (30, caixa
                    ' 30, banco 0) give Entrada_Total 100, Entrada_Caixa 60, Entrada_Banco 40,
                    ' Saida_total 30 and Saida_Caixa 30.
                    Valor_Entrada_total += ValorGasto

                Case Else

                    Valor_Saida_Caixa += ValorCaixa
                    Valor_Saida_Banco += ValorBanco
                    Valor_Saida_total += ValorGasto

            End Select

        End While
        Conn1.Close()

        ' TOTAZALIZO E CONSOLIDO OS VALORES nA CLASSE direta
        Dim GastosCaucionados As New GastosTotalizadorezes
        With GastosCaucionados

            .Valor_Entrada_Caixa = Valor_Entrada_Caixa
            .Valor_Entrada_Banco = Valor_Entrada_Banco
            .Valor_Entrada_Total = Valor_Entrada_total

            .Valor_Saida_Caixa = Valor_Saida_Caixa
            .Valor_Saida_Banco = Valor_Saida_Banco
            .Valor_Saida_total = Valor_Saida_total

        End With
        ' The Return sits inside the Try, so the Finally still closes the connection. Close on an
        ' already closed connection has no effect.
        Return GastosCaucionados
        Finally
            Conn1.Close()
        End Try

    End Function

    ''' <summary>
    ''' Same totals as the date-range version, filtered by one cash register code instead of by
    ''' date.
    ''' </summary>
    Public Shared Function TOTALIZAR_GASTOS_POR_CAIXA(ByVal Codigo_Caixa50 As String) As GastosTotalizadorezes

        Dim Conn1 As New OleDb.OleDbConnection
        Dim COMANDO01 As New OleDb.OleDbCommand
        Conn1.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Conn1.Open()
        Try

        'DEFINO OS CAMPOS QUE VOU QUERER
        Dim Campos As String = "ValorGasto, ValorCaixa, ValorBanco, Operacao, CodigoCaixa"

        'DEFINO AS CONDIÇÕES
        Dim Condicoes1 As String = String.Empty
        Dim Condicoes2 As String = "CodigoCaixa = ?"
        Condicoes1 = " WHERE Excluido = False and " & Condicoes2 & ""

        'PREPARO A QUEY QUE VOU EXECUTAR
        Dim QUERY As String = "SELECT " & Campos & " FROM tb08Gastos" & Condicoes1 & ""

        COMANDO01.CommandText = QUERY
        COMANDO01.CommandType = CommandType.Text
        COMANDO01.Connection = Conn1
        ' A Nothing code is sent as an empty string, so the query matches only rows whose
        ' CodigoCaixa is empty, never rows where it is null.
        COMANDO01.Parameters.AddWithValue("@CodigoCaixa", If(Codigo_Caixa50, String.Empty))

        Dim READER1 As OleDb.OleDbDataReader = COMANDO01.ExecuteReader

        'PARA CADA CONTEÚDO QUE ESTÁ ARMAIZENADO NO READER
        Dim Valor_Entrada_total As Double = 0
        Dim Valor_Entrada_Banco As Double = 0
        Dim Valor_Entrada_Caixa As Double = 0

        Dim Valor_Saida_total As Double = 0
        Dim Valor_Saida_Banco As Double = 0
        Dim Valor_Saida_Caixa As Double = 0

        While READER1.Read

            Dim ValorGasto As Double = READER1.Item(0)
            Dim ValorCaixa As Double = READER1.Item(1)
            Dim ValorBanco As Double = READER1.Item(2)

            Dim Operacao As String = UCase(READER1.Item(3))
            Dim codigo_caixa As String = READER1.Item(4)

            Select Case Operacao
                Case "ENTRADA"

                    Valor_Entrada_Caixa += ValorCaixa
                    Valor_Entrada_Banco += ValorBanco
                    Valor_Entrada_total += ValorGasto

                Case Else

                    Valor_Saida_Caixa += ValorCaixa
                    Valor_Saida_Banco += ValorBanco
                    Valor_Saida_total += ValorGasto

            End Select

        End While
        Conn1.Close()

        ' TOTAZALIZO E CONSOLIDO OS VALORES nA CLASSE direta
        Dim GastosCaucionados As New GastosTotalizadorezes
        With GastosCaucionados

            .Valor_Entrada_Caixa = Valor_Entrada_Caixa
            .Valor_Entrada_Banco = Valor_Entrada_Banco
            .Valor_Entrada_Total = Valor_Entrada_total

            .Valor_Saida_Caixa = Valor_Saida_Caixa
            .Valor_Saida_Banco = Valor_Saida_Banco
            .Valor_Saida_total = Valor_Saida_total

        End With
        Return GastosCaucionados
        Finally
            Conn1.Close()
        End Try

    End Function


    ''' <summary>
    ''' Each total sums its own column, so Total is not computed as Caixa plus Banco and need not
    ''' equal it when the stored columns disagree.
    ''' </summary>
    Public Property Valor_Entrada_Total As Double
    Public Property Valor_Entrada_Caixa As Double
    Public Property Valor_Entrada_Banco As Double
    Public Property Valor_Saida_total As Double
    Public Property Valor_Saida_Caixa As Double
    Public Property Valor_Saida_Banco As Double

End Class
