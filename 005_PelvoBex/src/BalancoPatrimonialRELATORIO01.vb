''' <summary>
''' Builds balance-sheet rows from the accounts in tb09Contas that have ApareceNoBalanco set. For
''' each account, the shared function reads the code, group and subgroup, looks up the account name,
''' and gets the current balance from SaldoGeral over a range from a fixed start date to today. A
''' Finally block closes the reader and the connection whether the loop finishes or throws.
''' </summary>
Public Class BalancoPatrimonialRELATORIO01

    Public Property NumeroDeOrdem As Integer

    Public Property DesignacaoDoGrupoPatrimonial As String

    Public Property DesignacaoDoSubGrupoPatrimonial As String

    Public Property DesignacaoPatrimonial As String

    Public Property DesignacaoDaConta As String

    Public Property ContaContabil As String

    Public Property SaldoActual As Double

    Public Property TituloDoRelatorio As String

    Public Property DataDeAssinatura As String

    Public Property NomeDoResponsavel As String

    Public Property NomeDoUsuario As String

    Public Property NomeDaEpresa As String

    Public Property GERENTE As String

    Public Property FotoDaEmpresa As String

    Shared Function CRIAR_LISTA_dA_FOLHA_DE_SALARIO() As List(Of BalancoPatrimonialRELATORIO01)
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Conexao.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Conexao.Open()
        Dim Comando_do_Contabilista As String
        ' Columns are read by position below (Conta at index 1, GrupoPatrimonial at 4,
        ' SubGrupoPatrimonial at 5), so reordering this list changes what each row receives.
        Dim select_Folha_x As String = "Classe, Conta, Designacao, Natureza, GrupoPatrimonial,"
        Dim Colunnas_x As String = " SubGrupoPatrimonial, DesignacaoPatrimonial, ApareceNoBalanco"

        Dim where As String = " where ApareceNoBalanco = True"

        Dim select_Folha As String = "" & select_Folha_x & Colunnas_x & ""

        Comando_do_Contabilista = "SELECT " & select_Folha & " FROM tb09Contas" & where & ""
        Comando.CommandText = Comando_do_Contabilista
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim Linha As OleDb.OleDbDataReader = Nothing
        Dim Convar As New List(Of BalancoPatrimonialRELATORIO01)
        Dim item As Integer = 1
        Try
        Linha = Comando.ExecuteReader
        While Linha.Read
            Dim newcombar0 As New BalancoPatrimonialRELATORIO01
            newcombar0.NumeroDeOrdem = item
            ' The Int32 account number is stored in the String property and is passed on in that
            ' form to the name and balance lookups.
            newcombar0.ContaContabil = Linha.GetInt32(1)
            ' GetString throws on a null group or subgroup, which ends the whole list; the Finally
            ' block still closes the connection.
            newcombar0.DesignacaoDoGrupoPatrimonial = Linha.GetString(4)
            newcombar0.DesignacaoDoSubGrupoPatrimonial = Linha.GetString(5)
            newcombar0.DesignacaoPatrimonial = "---"
            Dim Classe21 As New Lanrobex.Conta(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            newcombar0.DesignacaoDaConta = Classe21.BUSCAR_DESIGNACAO_DE_UMA_CONTA_POR_CONTA(newcombar0.ContaContabil)
            ' Day and month are both 01, so day-first and month-first cultures parse the start date
            ' the same way.
            Dim Data_Inicio51 As Date = "01-01-2000"
            ' The end date is read again for each row, so each balance runs up to the current day.
            Dim Data_Fim51 As Date = Date.Today
            Dim Classe311 As New Lanrobex.SaldoGeral(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, newcombar0.ContaContabil, Data_Inicio51, Data_Fim51)
            newcombar0.SaldoActual = Classe311.Saldo_Actual
            Convar.Add(newcombar0)
            item += 1
        End While
        ' The Finally block runs after this Return and closes the reader before the connection.
        Return Convar
        Finally
            If Linha IsNot Nothing Then Linha.Close()
            Conexao.Close()
        End Try
    End Function

End Class
