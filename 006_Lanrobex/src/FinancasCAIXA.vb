' Sums debit and credit amounts from the tb05Lancamentos table over an OleDb connection and turns
' those sums into report rows. FluxoDeCaixa runs one query per call, over either a date range or a
' calendar month, optionally limited to one account, and returns both totals in a FluxoRESUMO01.
' FluxoCaixaResumoMensalDiarioRELATORIO01 is both the report row and its builder:
' RESUMO_MENSAL_POR_DIAS asks FluxoDeCaixa for each date's totals and fills one row per date with
' balance, colour and shared header text. Both classes take the connection string in their
' constructor, and each query opens and closes its own connection.
Imports System.Data.SqlClient
Imports System.Management
Imports System.Data.OleDb
Imports Torvalor
Public Class FluxoDeCaixa
    ''' <summary>
    ''' Connection string from the constructor; every query opens a new connection with it and
    ''' closes it in its Finally block.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Returns total debit and credit of the entries whose DataRegistoDiario lies in the Between
    ''' range, which includes both ends; passing the same date twice, as RESUMO_MENSAL_POR_DIAS
    ''' does, yields that date's totals.
    ''' </summary>
    Function QUANTO_DEBITOU_E_CREDITOU_HOJE_NESTA_CONTA(ByVal Data_Inicio50 As DateTime, ByVal Data_Fim50 As DateTime, Optional Conta50 As String = "Todas") As FluxoRESUMO01


        Dim CommandoSELECIONAR As String
        Dim leitor As OleDbDataReader
        Dim conn As New OleDbConnection()
        Dim Cmd As New OleDbCommand()

        conn.ConnectionString = String_de_conexao_local80
        conn.Open()

        ' Both dates become text through VB's implicit conversion and are parsed back by cdate in
        ' the database, so the two sides must agree on the date format.
        Dim Condicao01 As String = "cdate(DataRegistoDiario) Between cdate('" & Data_Inicio50 & "') And cdate('" & Data_Fim50 & "')"
        Dim Condicao02 As String = ""

        ' "Todas" means every account: the filter then only drops rows whose CodigoConta is
        ' literally 'Todas'. Any other value, including Nothing (bound as an empty string), must
        ' match exactly through a positional OleDb parameter.
        If Conta50 = "Todas" Then
            Condicao02 = " and CodigoConta <> 'Todas'"
        Else
            Condicao02 = " and CodigoConta = ?"
            Cmd.Parameters.AddWithValue("?", If(Conta50, ""))
        End If


        Dim Condicao_GERAL As String = Condicao01 & Condicao02


        Dim CONSULTING As String

        CommandoSELECIONAR = "Debito, Credito"


        CONSULTING = "SELECT " & CommandoSELECIONAR & " FROM tb05Lancamentos WHERE " & Condicao_GERAL & ""
        Cmd.CommandText = CONSULTING
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = conn
        ' Finally closes the reader and the connection when a read throws and also after the
        ' Return below.
        Try
        leitor = Cmd.ExecuteReader()

        Dim Debito As Double = 0
        Dim Credito As Double = 0



        ' GetDouble needs both columns to hold non-null Double values in every row. Example: rows
        ' (100, 0) and (0, 40) give Debito 100 and Credito 40; no rows gives zeros.
        Do While leitor.Read()


            Debito += leitor.GetDouble(0)
            Credito += leitor.GetDouble(1)

        Loop



        Dim RESUMO01 As New FluxoRESUMO01

        RESUMO01.Credito = Credito
        RESUMO01.Debito = Debito

        Return RESUMO01
        Finally
            If leitor IsNot Nothing Then leitor.Close()
            conn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Same columns and account rule as the date-range query, but rows are chosen by month number
    ''' and year, so Mes_Inteiro50 = 3 takes every row of the third month of Ano50, whatever the
    ''' day.
    ''' </summary>
    Function QUANTO_DEBITOU_E_CREDITOU_NESTE_MES_E_NESTA_CONTA(ByVal Ano50 As Integer, ByVal Mes_Inteiro50 As Integer, Optional Conta50 As String = "Todas") As FluxoRESUMO01


        Dim CommandoSELECIONAR As String
        Dim leitor As OleDbDataReader
        Dim conn As New OleDbConnection()
        Dim Cmd As New OleDbCommand()

        conn.ConnectionString = String_de_conexao_local80
        conn.Open()

        ' Month and year are integers, so they enter the SQL text as plain numbers.
        Dim Condicao01 As String = "Month(DataRegistoDiario) = " & Mes_Inteiro50 & " And YEAR(DataRegistoDiario) = " & Ano50 & ""
        Dim Condicao02 As String = ""

        If Conta50 = "Todas" Then
            Condicao02 = " and CodigoConta <> 'Todas'"
        Else
            Condicao02 = " and CodigoConta = ?"
            Cmd.Parameters.AddWithValue("?", If(Conta50, ""))
        End If


        Dim Condicao_GERAL As String = Condicao01 & Condicao02


        Dim CONSULTING As String

        CommandoSELECIONAR = "Debito, Credito"


        CONSULTING = "SELECT " & CommandoSELECIONAR & " FROM tb05Lancamentos WHERE " & Condicao_GERAL & ""
        Cmd.CommandText = CONSULTING
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = conn
        Try
        leitor = Cmd.ExecuteReader()

        Dim Debito As Double = 0
        Dim Credito As Double = 0



        Do While leitor.Read()


            Debito += leitor.GetDouble(0)
            Credito += leitor.GetDouble(1)

        Loop



        Dim RESUMO01 As New FluxoRESUMO01

        RESUMO01.Credito = Credito
        RESUMO01.Debito = Debito

        Return RESUMO01
        Finally
            If leitor IsNot Nothing Then leitor.Close()
            conn.Close()
        End Try

    End Function

End Class
''' <summary>
''' Pair of totals returned by both FluxoDeCaixa queries; both stay at zero when no row matches.
''' </summary>
Public Class FluxoRESUMO01
    Public Property Credito As Double
    Public Property Debito As Double

End Class


''' <summary>
''' Each row of the monthly report is one instance; it keeps the connection string so the build
''' method can query through FluxoDeCaixa.
''' </summary>
Public Class FluxoCaixaResumoMensalDiarioRELATORIO01

    Public Property Dia As String
    Public Property Quinzena As String
    Public Property ValorCredito As Double
    Public Property ValorDebito As Double
    Public Property ValorSaldo As Double
    Public Property CorSaldo As String
    Public Property TITULO_DO_RELATORIO As String
    Public Property NOME_DA_EMPRESA As String
    Public Property NOME_DO_GERENTE As String
    Public Property DATA_ASSINATURA As String
    Public Property USERNAME As String
    Public Property CaminhoLogo1 As String
    Private Property String_de_conexao_local80 As String

    Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub


    ''' <summary>
    ''' Builds rows in the order of the dates returned for Mes50 and Ano50, running one single-day
    ''' query per date, so a month costs one connection per date. Title, company, manager, user,
    ''' logo and signature are repeated on every row.
    ''' </summary>
    Function RESUMO_MENSAL_POR_DIAS(Ano50 As Integer, Mes50 As Integer, Username50 As String, NomeEmpresa50 As String, NomeGerente50 As String, NossaProvinci500 As String) As List(Of FluxoCaixaResumoMensalDiarioRELATORIO01)

        Dim Resumo_Mensal As New List(Of FluxoCaixaResumoMensalDiarioRELATORIO01)

        Dim FLUXO_CAIXA01 As New FluxoDeCaixa(String_de_conexao_local80)

        Dim DIAS_DESTE_MES As New List(Of Date)


        DIAS_DESTE_MES = Temporizador.LISTAR_DATAS_DESTE_MES(Mes50, Ano50)

        For Each DateTIME In DIAS_DESTE_MES

            Dim fluxo_Caixa_Resumo_Mensal_Diario_RELATORIO01 As New FluxoCaixaResumoMensalDiarioRELATORIO01(String_de_conexao_local80)

            fluxo_Caixa_Resumo_Mensal_Diario_RELATORIO01.Dia = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(DateTIME.Day, 2)

            ' CInt reads the Dia text back as a number: day 15 gets "1ª Quinzena", day 16 gets "2ª
            ' Quinzena".
            If CInt(fluxo_Caixa_Resumo_Mensal_Diario_RELATORIO01.Dia) <= 15 Then
                fluxo_Caixa_Resumo_Mensal_Diario_RELATORIO01.Quinzena = "1ª Quinzena"
            Else
                fluxo_Caixa_Resumo_Mensal_Diario_RELATORIO01.Quinzena = "2ª Quinzena"
            End If


            Dim resumo As New FluxoRESUMO01

            resumo = FLUXO_CAIXA01.QUANTO_DEBITOU_E_CREDITOU_HOJE_NESTA_CONTA(DateTIME, DateTIME, "Todas")


            fluxo_Caixa_Resumo_Mensal_Diario_RELATORIO01.ValorDebito = resumo.Debito
            fluxo_Caixa_Resumo_Mensal_Diario_RELATORIO01.ValorCredito = resumo.Credito

            ' Balance is debit minus credit: debit 500 and credit 200 give 300, coloured Green; a
            ' negative balance is Red and exactly zero is Black.
            fluxo_Caixa_Resumo_Mensal_Diario_RELATORIO01.ValorSaldo = fluxo_Caixa_Resumo_Mensal_Diario_RELATORIO01.ValorDebito - fluxo_Caixa_Resumo_Mensal_Diario_RELATORIO01.ValorCredito

            If fluxo_Caixa_Resumo_Mensal_Diario_RELATORIO01.ValorSaldo > 0 Then
                fluxo_Caixa_Resumo_Mensal_Diario_RELATORIO01.CorSaldo = "Green"
            ElseIf fluxo_Caixa_Resumo_Mensal_Diario_RELATORIO01.ValorSaldo < 0 Then
                fluxo_Caixa_Resumo_Mensal_Diario_RELATORIO01.CorSaldo = "Red"
            Else
                fluxo_Caixa_Resumo_Mensal_Diario_RELATORIO01.CorSaldo = "Black"
            End If

            Dim nome_mes As String
            nome_mes = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Mes50)

            fluxo_Caixa_Resumo_Mensal_Diario_RELATORIO01.TITULO_DO_RELATORIO = "FLUXO DE CAIXA - " & nome_mes & " DE " & Ano50
            fluxo_Caixa_Resumo_Mensal_Diario_RELATORIO01.NOME_DA_EMPRESA = NomeEmpresa50
            fluxo_Caixa_Resumo_Mensal_Diario_RELATORIO01.NOME_DO_GERENTE = NomeGerente50
            fluxo_Caixa_Resumo_Mensal_Diario_RELATORIO01.USERNAME = Username50

            ' The signature line uses today's day, month name and year, not the report's month, so
            ' printing an earlier month shows the printing day.
            Dim DIA As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim MES As String = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)

            Dim PROVINCIA_AQUI As String = NossaProvinci500

            fluxo_Caixa_Resumo_Mensal_Diario_RELATORIO01.CaminhoLogo1 = paranad.Caminhooooo

            fluxo_Caixa_Resumo_Mensal_Diario_RELATORIO01.DATA_ASSINATURA = PROVINCIA_AQUI & ", AOS " & DIA & " DE " & MES & " DE " & Now.Year

            fluxo_Caixa_Resumo_Mensal_Diario_RELATORIO01.TITULO_DO_RELATORIO = "FLUXO DE CAIXA - " & nome_mes & " DE " & Ano50

            Resumo_Mensal.Add(fluxo_Caixa_Resumo_Mensal_Diario_RELATORIO01)

        Next

        Return Resumo_Mensal

    End Function
End Class
''' <summary>
''' Plain data holder with no behaviour here; Valor is a Double amount.
''' </summary>
Public Class FormaDePgmtDaFactura
    Public Property Designacao As String
    Public Property CodigoAGT As String
    Public Property Valor As Double
    Public Property ContaRelacionada As String
End Class
''' <summary>
''' Holds a text, a total and three partial amounts; nothing in this class keeps the parts summing
''' to Valor_Total.
''' </summary>
Public Class FormaDePgmtDaFacturaresumo
    Public Property Texto As String
    Public Property Valor_Total As Double
    Public Property Valor_Banco As Double
    Public Property Valor_Caixa As Double
    Public Property Valor_a_prazo As Double
End Class
