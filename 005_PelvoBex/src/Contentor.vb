' Counts the rows of tb05CaixasIndividual, and fills a blank DataHoraFechamento with the same
' row's DataHoraRegisto. Both functions open their own OleDb connection from
' VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, so they share no state and can be called in any
' order. The update function keeps a reader open on one connection while it writes through a
' second connection for each row.
Imports System.Data.OleDb
Imports Lanrobex
Public Class Contentor

    ''' <summary>
    ''' Returns a count of rows, read as Int32 from the single row that the aggregate query gives
    ''' back.
    ''' </summary>
    Public Function QUANTAS_CAIXAS_EXISTEM() As Integer
        Dim conta As OleDbConnection = New OleDbConnection
        Dim comando As OleDbCommand
        Dim strSQL As String
        conta.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        conta.Open()
        comando = New OleDbCommand
        Dim subwhere As String = ""
        ' Count of a column skips rows where that column is null. For example, 10 rows with 2 null
        ' DataRegistoDiario values give 8. Because subwhere is empty, no filter is added.
        strSQL = "SELECT Count(DataRegistoDiario) FROM tb05CaixasIndividual" & subwhere & ""
        comando.CommandText = strSQL
        comando.CommandType = CommandType.Text
        comando.Connection = conta
        Dim leitor As OleDbDataReader
        leitor = comando.ExecuteReader()
        ' An aggregate with no GROUP BY yields exactly one row, so one Read is enough before the
        ' value is taken.
        leitor.Read()
        Dim numeroIntRegistos As Integer = leitor.GetInt32(0)
        conta.Close()
        Return numeroIntRegistos

    End Function
    ''' <summary>
    ''' Reads every row and gives each null closing time its registration time. It returns how many
    ''' updates changed exactly one row. Rows that already had a closing time are tallied in
    ''' contadorPorcaoIgual, which is not returned.
    ''' </summary>
    Public Function ACTUALIZAR_TODAS_DATA_FECHAMENTO_QUE_ESTAO_NULOS() As Integer

        Dim conta As OleDbConnection = New OleDbConnection
        Dim comando As OleDbCommand
        conta.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        conta.Open()
        comando = New OleDbCommand
        Dim acesso As Boolean = False
        Dim codigos As String = "CodigoCaixaIndividual, DataHoraRegisto, DataHoraFechamento"
        Dim subwhere As String = ""
        Dim strSQL As String = "SELECT " & codigos & " FROM tb05CaixasIndividual" & subwhere & ""
        comando.CommandText = strSQL
        comando.CommandType = CommandType.Text
        comando.Connection = conta
        Dim leitor As OleDbDataReader
        leitor = comando.ExecuteReader()
        Dim contadorDeRegistos As Integer = 0
        Dim contadorPorcaoIgual As Integer = 0
        Dim CodigoCaixaIndividual As String
        Dim DataHoraRegisto As Date
        Dim DataHoraFechamentoPrint As Date

        Try
        While leitor.Read
            'CODIGO
            CodigoCaixaIndividual = leitor.Item(0)
            'DATA MOVIMENTO-2 da base de dados
            DataHoraRegisto = leitor.Item(1)
            ' The closing value is the registration timestamp itself, so a box registered at 09:30
            ' gets 09:30 as its closing time.
            DataHoraFechamentoPrint = DataHoraRegisto


            If IsDBNull(leitor.Item(2)) Then
                ' A second connection is used because the first one is still busy with the open
                ' reader.
                Dim conta2 As OleDbConnection = New OleDbConnection
                Dim comando2 As OleDbCommand
                conta2.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
                conta2.Open()
                Try
                comando2 = New OleDbCommand
                ' OleDb binds ? placeholders by position, not by name, so the parameters must be
                ' added in this order: the date first, then the code.
                Dim aliasParte1 As String = "DataHoraFechamento = ?"
                Dim condicaoParte2 As String = " WHERE CodigoCaixaIndividual = ?"
                Dim strSQL2 As String = "UPDATE tb05CaixasIndividual SET " & aliasParte1 & "" & condicaoParte2 & ""
                comando2.CommandText = strSQL2
                comando2.CommandType = CommandType.Text
                comando2.Parameters.Add("@DataHoraFechamento", OleDbType.Date).Value = DataHoraFechamentoPrint
                comando2.Parameters.AddWithValue("@CodigoCaixaIndividual", CodigoCaixaIndividual)
                comando2.Connection = conta2
                Dim leitorcodigo4 As OleDbDataReader
                leitorcodigo4 = comando2.ExecuteReader()
                ' RecordsAffected on a reader from an UPDATE gives the number of rows changed.
                ' Only a result of 1 is counted, so zero or several matches add nothing.
                Dim numeroRegistosAfectados2 As Integer = leitorcodigo4.RecordsAffected
                If (numeroRegistosAfectados2 = 1) Then
                    contadorDeRegistos = contadorDeRegistos + 1
                End If
                Finally
                    ' Closes the per-row connection even if the update throws.
                    conta2.Close()
                End Try

            Else
                contadorPorcaoIgual = contadorPorcaoIgual + 1

            End If

        End While 'fim leitor
        Finally
            ' Closing the outer connection also ends the reader's access to the rows.
            conta.Close()
        End Try
        Return contadorDeRegistos
    End Function

End Class
