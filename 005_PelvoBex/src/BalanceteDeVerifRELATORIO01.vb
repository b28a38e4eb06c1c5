''' <summary>
''' Builds the rows of a trial-balance report for a date range. One shared function queries the
''' distinct account codes posted in the period, then looks up each account's name and its debit and
''' credit totals for the same range. It copies the same header and signature data onto every row.
''' After all rows are read, a second pass gives every row one common status and colour, chosen by
''' whether the summed debits equal the summed credits.
''' </summary>
Public Class BalanceteDeVerifRELATORIO01

    Public Property Numero As Integer

    Public Property NomeDaConta As String

    Public Property TextoPublicidade As String

    Public Property ValorDebito As Double

    Public Property ValorCredito As Double

    Public Property CodigoDaConta As String

    Public Property EstadoDoLancamento As String

    Public Property CorDoLancamento As String

    Public Property DataRegistoDiario As String

    Public Property DataDeAssinatura As String

    Public Property NOME_DO_USUARIO As String

    Public Property USERNAME As String

    Public Property TituloDoRelatorio As String

    Public Property TituloNomeDaEmpresa As String

    Shared Function LISTAR_OPERACOES_DO_DIA(Data_Inicio50 As Date, Data_Fim50 As Date) As List(Of BalanceteDeVerifRELATORIO01)
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Conexao.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Conexao.Open()
        Dim Comando_do_Contabilista As String

        ' DataRegistoDiario is converted with cdate inside the query, so the range test compares
        ' dates rather than text.
        Dim Datas As String = "cdate(DataRegistoDiario) Between ? And ?"

        Comando_do_Contabilista = "SELECT distinct CodigoConta FROM tb05Lancamentos WHERE " & Datas & ""
        Comando.CommandText = Comando_do_Contabilista
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ' OleDb binds "?" placeholders by position, not by name, so the start date must be added
        ' before the end date.
        Comando.Parameters.Add("?", OleDb.OleDbType.Date).Value = Data_Inicio50
        Comando.Parameters.Add("?", OleDb.OleDbType.Date).Value = Data_Fim50
        Dim Linha As OleDb.OleDbDataReader

        ' The totals are summed as Decimal, with each Double converted by CDec, before the
        ' equality test after the loop.
        Dim SaldoTotalDeBebitos2 As Decimal = 0
        Dim SaldoTotalDeCreditos2 As Decimal = 0
        Dim Espelho_das_Contas3 As New List(Of BalanceteDeVerifRELATORIO01)
        Dim item As Integer = 0
        Linha = Comando.ExecuteReader
        While Linha.Read

            Dim Conta As New BalanceteDeVerifRELATORIO01
            item += 1
            Conta.Numero = item
            Dim Codigo_da_Conta As String = Linha.GetString(0)
            Dim Classe34 As New Lanrobex.Conta(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Conta.CodigoDaConta = Codigo_da_Conta
            Conta.NomeDaConta = Classe34.BUSCAR_DESIGNACAO_DE_UMA_CONTA_de_qualquer_nivel_POR_CONTA(Codigo_da_Conta)
            Dim Classe3 As New Lanrobex.SaldoGeral(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, Codigo_da_Conta, Data_Inicio50, Data_Fim50)
            Conta.ValorDebito = Classe3.Valor_do_Debito
            Conta.ValorCredito = Classe3.Valor_do_Credito
            SaldoTotalDeBebitos2 += CDec(Classe3.Valor_do_Debito)
            SaldoTotalDeCreditos2 += CDec(Classe3.Valor_do_Credito)
            Conta.TituloDoRelatorio = "BALANCETE DE VERIFICAÇÃO"
            Conta.TextoPublicidade = Lanrobex.VariaveisEstaticas.Texto_da_Publicidade_do_Rodape
            ' This is rebuilt from the clock for each row; on day 5, for example, it reads the
            ' province, ", AOS 5  DE ", the month name, " DE " and the year.
            Conta.DataDeAssinatura = NAVEGANDO.NÓS_SOMOS.Provincia & ", AOS " & Now.Day & "  DE " & Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) & " DE " & Now.Year
            Conta.USERNAME = EU2.USER_NAME
            Conta.TituloNomeDaEmpresa = NAVEGANDO.NÓS_SOMOS.Designacao
            Conta.NOME_DO_USUARIO = EU2.NOME_COMPLETO
            ' Both dates are turned into text with the current culture's format.
            Conta.DataRegistoDiario = Data_Inicio50 & " - " & Data_Fim50
            Espelho_das_Contas3.Add(Conta)
        End While

        Conexao.Close()

        Dim Lista As New List(Of BalanceteDeVerifRELATORIO01)

        For Each Conta In Espelho_das_Contas3
            Dim Cont As New BalanceteDeVerifRELATORIO01
            ' This assignment makes Cont refer to the existing row, so the new instance is
            ' discarded and the rows of Espelho_das_Contas3 are changed in place.
            Cont = Conta
            ' The test uses the grand totals, so every row gets the same status: totals of 1500
            ' and 1500 mark all rows Green, and 1500 and 1400 mark all rows Red.
            If SaldoTotalDeBebitos2 = SaldoTotalDeCreditos2 Then
                Cont.EstadoDoLancamento = "Parabéns. Todos lançamentos foram efectuados com sucesso!"
                Cont.CorDoLancamento = "Green"
            Else
                Cont.EstadoDoLancamento = "Lamentamos, mas houve erros durante o lançamento nas contas!"
                Cont.CorDoLancamento = "Red"
            End If
            Lista.Add(Cont)
        Next
        Return Lista
    End Function


End Class
