''' <summary>
''' Each instance is one row of an annual cash-flow report, and RESUMO_MENSAL_POR_DIAS builds twelve
''' of them. For months 1 to 12 it asks FluxoDeCaixa for that month's debit and credit across
''' "Todas". Mes first holds the number to choose the quarter (5 gives "2º Trimestre") and is then
''' replaced by the month name. Saldo is debit minus credit: debit 100 and credit 150 give -50,
''' coloured Red. Positive values are Green and zero is Black. Every row also repeats the header
''' fields, including a title with its own month name and a signature line with today's
''' two-character day, current month name and year.
''' </summary>
Public Class FluxoCaixaResumoAnualPorMesRELATORIO01
    Public Property Mes As String
    Public Property Trimestre As String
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

    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Public Function RESUMO_MENSAL_POR_DIAS(ByVal Ano50 As Integer, ByVal Username50 As String, ByVal NomeEmpresa50 As String, ByVal NomeGerente50 As String, ByVal NossaProvinci500 As String) As List(Of FluxoCaixaResumoAnualPorMesRELATORIO01)
        Dim FLUXOO As New FluxoDeCaixa(String_de_conexao_local80)
        Dim M As New List(Of FluxoCaixaResumoAnualPorMesRELATORIO01)
        For I As Integer = 1 To 12
            Dim Resumoo As New FluxoCaixaResumoAnualPorMesRELATORIO01(String_de_conexao_local80)
            Resumoo.Mes = I

            If Resumoo.Mes = 1 Or Resumoo.Mes = 2 Or Resumoo.Mes = 3 Then
                Resumoo.Trimestre = "1º Trimestre"

            ElseIf Resumoo.Mes = 4 Or Resumoo.Mes = 5 Or Resumoo.Mes = 6 Then
                Resumoo.Trimestre = "2º Trimestre"

            ElseIf Resumoo.Mes = 7 Or Resumoo.Mes = 8 Or Resumoo.Mes = 9 Then
                Resumoo.Trimestre = "3º Trimestre"

            ElseIf Resumoo.Mes = 10 Or Resumoo.Mes = 11 Or Resumoo.Mes = 12 Then
                Resumoo.Trimestre = "4º Trimestre"

            End If
            Resumoo.Mes = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(I)

            Dim RESUMO As New FluxoRESUMO01
            RESUMO = FLUXOO.QUANTO_DEBITOU_E_CREDITOU_NESTE_MES_E_NESTA_CONTA(Ano50, I, "Todas")
            Resumoo.ValorDebito = RESUMO.Debito
            Resumoo.ValorCredito = RESUMO.Credito
            Resumoo.ValorSaldo = Resumoo.ValorDebito - Resumoo.ValorCredito


            If Resumoo.ValorSaldo > 0 Then
                Resumoo.CorSaldo = "Green"
            ElseIf Resumoo.ValorSaldo < 0 Then
                Resumoo.CorSaldo = "Red"
            Else
                Resumoo.CorSaldo = "Black"
            End If

            Dim NOME_DO_MES As String = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(I)
            Dim DIA As String =
                Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim NOME_DO_MES_CORRENTE As String = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            Dim PROVINCIA As String = NossaProvinci500

            Resumoo.CaminhoLogo1 = paranad.Caminhooooo

            Resumoo.TITULO_DO_RELATORIO = "FLUXO DE CAIXA - " & NOME_DO_MES & " DE " & Ano50

            Resumoo.NOME_DA_EMPRESA = NomeEmpresa50

            Resumoo.NOME_DO_GERENTE = NomeGerente50
            Resumoo.USERNAME = Username50
            Resumoo.DATA_ASSINATURA = PROVINCIA & ", AOS " &
                                                   DIA & " DE " & NOME_DO_MES_CORRENTE & " DE " & Now.Year

            M.Add(Resumoo)
        Next
        Return M
    End Function



End Class
