' Builds lists of instalment summaries (number, amount, days, due date, rate), either by splitting
' a total into equal parts over a term or by reading them back from a DataGridView. The overload
' that takes a grid clears it and adds rows in the same column order that DE_GRELHA_PARA_LISTA
' reads cells 0 to 4, so a grid filled here and then edited converts back into a list.
Imports System.Data.OleDb
Public Class PrestacaoDeKilapiResumo1
    'TERMINADO
    '23 de Setembro de 2012
    '01 DE SEtembro DE 2016
    Property NumeroDaPrestacao As Integer
    Property ValorDaPrestacao As Double
    Property TaxaDeJuros As Double
    Property PrazoEmDias As Integer
    Property DataFinal As Date

    Private Property String_de_conexao_local80 As String
    Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' All five cells are converted before the amount check, so a row that fails conversion throws
    ''' even if its amount would have excluded it; amounts of zero or less are left out.
    ''' </summary>
    Function DE_GRELHA_PARA_LISTA(Tabela As DataGridView) As List(Of PrestacaoDeKilapiResumo1)

        Dim Lista_de_Prestacoes As New List(Of PrestacaoDeKilapiResumo1)

        For Each item As DataGridViewRow In Tabela.Rows
            Dim prestacao1 As New PrestacaoDeKilapiResumo1(Me.String_de_conexao_local80)
            prestacao1.NumeroDaPrestacao = CInt(item.Cells(0).Value)
            prestacao1.ValorDaPrestacao = CDbl(item.Cells(1).Value)
            prestacao1.PrazoEmDias = CInt(item.Cells(2).Value)
            prestacao1.DataFinal = CDate(item.Cells(3).Value)
            prestacao1.TaxaDeJuros = CDbl(item.Cells(4).Value)

            If prestacao1.ValorDaPrestacao > 0 Then
                Lista_de_Prestacoes.Add(prestacao1)
            End If
        Next

        Return Lista_de_Prestacoes

    End Function
    ''' <summary>
    ''' Splits the total into equal instalments. For 1000 over 30 days in 4 parts, each is 250 and
    ''' due dates fall at days 8, 15, 22 and 30, so the last one ends on the 30-day term. Zero
    ''' instalments makes CInt throw an overflow.
    ''' </summary>
    Function CRIAR_LISTA_DESDE_OS_VALORES(Valor_total50 As Double, Data_Inicio50 As Date, Prazo50 As Integer, Prestacoes50 As Integer, Taxa50 As Double) As List(Of PrestacaoDeKilapiResumo1)
        Dim Data_do_final_do_pagaemnto As Date = Data_Inicio50.AddDays(Prazo50)
        Dim Valor_de_cada_prestacoes As Double = (Valor_total50 / Prestacoes50)
        Dim Prazo_de_cada_prestacoes As Integer = CInt(Prazo50 / Prestacoes50)
        Dim Contador_de_ciclo As Integer = 1
        Dim Contador_de_Prazo_total As Integer = 0
        Dim Lista_de_Prestacoes As New List(Of PrestacaoDeKilapiResumo1)

        ' A negative instalment count skips the loop and returns an empty list.
        Do Until Contador_de_ciclo > Prestacoes50
            Dim prestacao1 As New PrestacaoDeKilapiResumo1(Me.String_de_conexao_local80)
            prestacao1.NumeroDaPrestacao = Contador_de_ciclo
            ' Plain quotient with no rounding, e.g. 100 in 3 parts gives 33.333... each.
            prestacao1.ValorDaPrestacao = Valor_de_cada_prestacoes
            ' Rounds the running target day and subtracts the days already given, so the parts add
            ' up to Prazo50. For 10 days in 3 parts the targets 3.33, 6.67 and 10 round to 3, 7
            ' and 10, giving 3, 4 and 3 days; CInt rounds halves to even.
            prestacao1.PrazoEmDias = CInt(Contador_de_ciclo * (Prazo50 / Prestacoes50)) - Contador_de_Prazo_total
            Contador_de_Prazo_total += prestacao1.PrazoEmDias
            prestacao1.DataFinal = Data_Inicio50.AddDays(Contador_de_Prazo_total)
            prestacao1.TaxaDeJuros = Taxa50
            Lista_de_Prestacoes.Add(prestacao1)
            Contador_de_ciclo += 1
        Loop

        Return Lista_de_Prestacoes

    End Function
    ''' <summary>
    ''' Same calculation as above, but Tabela50 is cleared first and gets one row per instalment, so
    ''' its columns must accept these five values in this order.
    ''' </summary>
    Function CRIAR_LISTA_DESDE_OS_VALORES(Valor_total50 As Double, Data_Inicio50 As Date, Prazo50 As Integer, Prestacoes50 As Integer, _
                                          Taxa50 As Double, Tabela50 As DataGridView) As List(Of PrestacaoDeKilapiResumo1)
        Dim Data_do_final_do_pagaemnto As Date = Data_Inicio50.AddDays(Prazo50)
        Dim Valor_de_cada_prestacoes As Double = (Valor_total50 / Prestacoes50)
        Dim Prazo_de_cada_prestacoes As Integer = CInt(Prazo50 / Prestacoes50)
        Dim Contador_de_ciclo As Integer = 1
        Dim Contador_de_Prazo_total As Integer = 0
        Dim Lista_de_Prestacoes As New List(Of PrestacaoDeKilapiResumo1)
        Tabela50.Rows.Clear()

        Do Until Contador_de_ciclo > Prestacoes50
            Dim prestacao1 As New PrestacaoDeKilapiResumo1(Me.String_de_conexao_local80)
            prestacao1.NumeroDaPrestacao = Contador_de_ciclo
            prestacao1.ValorDaPrestacao = Valor_de_cada_prestacoes
            prestacao1.PrazoEmDias = CInt(Contador_de_ciclo * (Prazo50 / Prestacoes50)) - Contador_de_Prazo_total
            Contador_de_Prazo_total += prestacao1.PrazoEmDias
            prestacao1.DataFinal = Data_Inicio50.AddDays(Contador_de_Prazo_total)
            prestacao1.TaxaDeJuros = Taxa50
            Tabela50.Rows.Add(prestacao1.NumeroDaPrestacao, prestacao1.ValorDaPrestacao, prestacao1.PrazoEmDias, prestacao1.DataFinal, prestacao1.TaxaDeJuros)
            Lista_de_Prestacoes.Add(prestacao1)
            Contador_de_ciclo += 1
        Loop

        Return Lista_de_Prestacoes

    End Function

End Class
