' Manages the daily journal in tb05Diario: opening a day, checking which days already have a
' journal, finding the previous journal date and listing entries. Opening a day follows a fixed
' order. ADICIONAR_PRINCIPAL checks for a journal on the same date, inserts the main row, adds a
' tb05DiarioAdjunto row, and then opens a new Caixa seeded with the previous Caixa's closing
' balances. Each query opens and closes its own connection from the constructor's string. Dates
' are placed into the SQL text inside quotes, in the form given by the running culture's
' Date-to-String conversion.
Imports System.Data.OleDb
Imports Torvalor

''' <summary>
''' Each instance carries a connection string. The four public properties describe one journal entry
''' as filled in by LISTAR_OPERACOES_DO_DIARIO.
''' </summary>
Public Class Diario

#Region "PROPRIEDADES"

    Property Numero As String
    Property Hintorico As String
    Property Data As Date
    Property Username As String

    Private Property String_de_conexao_local80 As String

#End Region

#Region "CONSTRUTOR"


    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

#End Region

#Region "METODOS DA CLASSE"

    ''' <summary>
    ''' Public entry point for opening a day; it wraps ADICIONAR_PRINCIPAL and turns its result into
    ''' messages. The success box appears only when Mostrar_sms80 is True. The failure box appears
    ''' on every False result, including when that date already has a journal.
    ''' </summary>
    Public Function ADICIONAR_DIARIO_INCLUIR_CAIXA_GERAL(ByVal Data50 As Date, ByVal Mostrar_sms80 As Boolean,
                                      ByVal Username50 As String) As Boolean
        '
        If ADICIONAR_PRINCIPAL(Data50, Username50) Then
            '
            If Mostrar_sms80 Then
                Dim Mensagem As String
                Mensagem = "O DIÁRIO FOI ABERTO COM SUCESSO!"
                MessageBox.Show(Mensagem, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            '
            Return True
        Else
            Dim Mensagem As String
            Mensagem = "Falha ao tentar abrir o diário!" & vbNewLine & "Tente novamente."
            MessageBox.Show(Mensagem, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        '
    End Function

    ''' <summary>
    ''' Returns False without writing when a journal already exists for Data50. Otherwise it inserts
    ''' the main row and returns True only if the adjunct row and the new Caixa were both created.
    ''' The main row stays inserted even when a later step returns False.
    ''' </summary>
    Private Function ADICIONAR_PRINCIPAL(ByVal Data50 As Date, ByVal Username50 As String) As Boolean
        '
        Dim AnoEconomico As Integer
        AnoEconomico = Data50.Year
        '
        '
        Dim Desabilitar_registo As Boolean
        ' Passing the same date as both bounds turns the range query into a same-day check. Any
        ' date it returns blocks a second opening.
        Desabilitar_registo = LISTAR_DATAS_EM_QUE_HOUVE_DIARIO(Data50, Data50).Count > 0
        '
        If Desabilitar_registo = False Then
            Dim Conexao As New OleDbConnection
            Dim Comando As New OleDbCommand
            '
            Conexao.ConnectionString = String_de_conexao_local80
            Try
            Conexao.Open()
            '
            Dim Chaves As String
            Chaves = "DataRegistoDiario, Username, UsernameTurnoUmAbertura, UsernameTurnoUmFecho, AnoFiscal, UsuarioMesmo"

            Dim Valores As String
            ' The date goes in as a quoted literal and the fiscal year as the number from
            ' Data50.Year. All four ? marks receive the same username.
            Valores = "'" & Data50 & "', ?, ?, ?, " & AnoEconomico & ", ?"
            '
            '
            '
            Dim SQL As String = "INSERT INTO tb05Diario (" & Chaves & ") VALUES (" & Valores & ")"
            '
            '
            '
            Comando.CommandText = SQL
            Comando.CommandType = CommandType.Text
            Comando.Connection = Conexao
            ' OleDb matches ? marks by position, so these Add calls must follow the column order
            ' of Chaves. A null username becomes an empty string.
            Comando.Parameters.AddWithValue("@Username", If(Username50, ""))
            Comando.Parameters.AddWithValue("@UsernameTurnoUmAbertura", If(Username50, ""))
            Comando.Parameters.AddWithValue("@UsernameTurnoUmFecho", If(Username50, ""))
            Comando.Parameters.AddWithValue("@UsuarioMesmo", If(Username50, ""))
            Dim Result As OleDbDataReader = Comando.ExecuteReader
            '
            '
            Finally
                Conexao.Close()
            End Try
            '

            Dim RegistoAdjuntoFoiFeita As Boolean
            RegistoAdjuntoFoiFeita = ADICIONAR_ADJUNTO(Data50)
            '
            '
            ' cognatar ao caixa!
            '
            ' Vamos determinar o saldo final para elevar ao inicial de hoje
            '
            Dim Saldo_kamba_ontem As Double = 0
            Dim Saldo_banco_ontem As Double = 0
            Dim Saldo_total_ontem As Double = 0
            '
            Dim caixa As New Caixa(String_de_conexao_local80)
            '
            Dim Codigo_Caixa_Ontem As String = caixa.BUSCAR_CODIGO_DA_CAIXA_DE_ONTEM(Data50)
            '
            If Codigo_Caixa_Ontem <> "Vazio" Then
                ' The text "Vazio" is treated as meaning there is no earlier Caixa. Otherwise the
                ' previous Caixa's closing cash and bank balances seed today's opening.
                Dim CaixaOntem As New Caixa(String_de_conexao_local80)
                CaixaOntem = caixa.BUSCAR_CAIXA_POR_CODIGO(Codigo_Caixa_Ontem)
                Saldo_kamba_ontem = CaixaOntem.Saldo_Final_na_Caixa
                Saldo_banco_ontem = CaixaOntem.Saldo_Final_no_Banco
                Saldo_total_ontem = CaixaOntem.Saldo_Final_Total
            End If
            '
            '
            Dim Hora As String
            Dim Minuto As String
            Dim Segundo As String
            Dim Tempo As String
            '
            Hora = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Hour, 2)
            Minuto = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Minute, 2)
            Segundo = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Second, 2)
            '
            Tempo = Hora & ": " & Minuto & ": " & Segundo
            '
            Dim Tetorica As String
            Tetorica = "1"
            '
            Dim fox1 As String
            ' Creates today's Caixa with the carried-over cash and bank balances and the username
            ' in both user positions. A non-empty returned string counts as success.
            fox1 = caixa.ADICIONAR(Data50,
            Tetorica,
            Tempo,
            Tempo,
            Saldo_kamba_ontem,
            Saldo_banco_ontem,
            Username50,
            Username50)
            '
            '
            Dim Foi_caixa_domina_bras As String
            ' The Boolean comparison is stored as the text "True" or "False", and the And test
            ' below converts it back to Boolean.
            Foi_caixa_domina_bras = fox1.Length > 0
            '
            If RegistoAdjuntoFoiFeita And Foi_caixa_domina_bras Then
                '
                Return True
                '
            Else
                Return False
            End If
            '

        Else

            Return False ' falhou porque ja existe um diaro hoje
        End If

    End Function
    '
    Function ADICIONAR_ADJUNTO(ByVal DataRegisto50 As Date) As Boolean

        Dim AnoEconomico As Integer
        Dim AnoEconomicoModel As New AnoEconomico(String_de_conexao_local80)
        ' The default fiscal year is fetched only to decide whether the adjunct row may be
        ' written; the row does not store it.
        AnoEconomico = AnoEconomicoModel.BUSCAR_ANO_PADRAO()
        '
        If AnoEconomico <> Nothing Then
            '
            Dim Conexao As New OleDbConnection
            Dim Comando As New OleDbCommand

            Conexao.ConnectionString = String_de_conexao_local80
            Conexao.Open()
            '
            Dim Chaves As String
            Chaves = "DataRegistoDiario"

            Dim Valores As String
            ' The adjunct row holds only the date, written as a quoted literal like the main row.
            Valores = "'" & DataRegisto50 & "'"
            '
            Dim SQL As String = "INSERT INTO tb05DiarioAdjunto (" & Chaves & ") VALUES (" & Valores & ")"
            '
            Comando.CommandText = SQL
            Comando.CommandType = CommandType.Text
            Comando.Connection = Conexao
            '
            Dim Result As OleDbDataReader = Comando.ExecuteReader()
            '
            Conexao.Close()
            '
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' True only when exactly one tb05Diario row has this date; zero rows and several rows both
    ''' give False. CDATE on both sides makes the comparison between dates.
    ''' </summary>
    Function EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(ByVal Data_do_Diario_Alvo50 As Date) As Boolean
        '
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        '
        Dim ParamTrosDePesquizaX As String = "CDATE(DataRegistoDiario) = cdate('" & Data_do_Diario_Alvo50 & "')"
        '
        Dim SQL As String = "SELECT COUNT(*) FROM tb05Diario WHERE " & ParamTrosDePesquizaX & ""
        '
        Comando.CommandText = SQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        '
        Dim Result As OleDbDataReader = Comando.ExecuteReader
        '
        Result.Read()
        '
        Dim Numero_de_liнhas_autendificadas As Integer
        Numero_de_liнhas_autendificadas = Result.GetInt32(0)
        '
        ' So pode hover Uma e uma so uma!
        '
        If Numero_de_liнhas_autendificadas = 1 Then
            Conexao.Close()
            '
            Return True
        Else
            '
            Conexao.Close()
            Return False
        End If
        '
    End Function

    ''' <summary>
    ''' True when at least one journal row is dated strictly before the given date. It guards the
    ''' next method, so that method's single Read finds a row.
    ''' </summary>
    Private Function EXISTE_UM_DIARIO_ANTERIOR_A_HOJE(ByVal Data_do_Diario_Alvo50 As Date) As Boolean
        '
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        '
        Dim ParamTrosDePesquizaX As String = "CDATE(DataRegistoDiario) < CDATE('" & Data_do_Diario_Alvo50 & "')"
        '
        Dim SQL As String = "SELECT COUNT(*) FROM tb05Diario WHERE " & ParamTrosDePesquizaX & ""
        '
        Comando.CommandText = SQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        '
        Dim Result As OleDbDataReader = Comando.ExecuteReader
        '
        Result.Read()
        '
        Dim Numero_de_liнhas_autendificadas As Integer
        Numero_de_liнhas_autendificadas = Result.GetInt32(0)
        '
        '
        If Numero_de_liнhas_autendificadas >= 1 Then
            Conexao.Close()
            '
            Return True
        Else
            '
            Conexao.Close()
            Return False
        End If
        '
    End Function

    ''' <summary>
    ''' Returns the latest journal date before Data_de_Hoje50: rows are sorted newest first and only
    ''' the first one is read. With journals on the 3rd, 5th and 8th and a target of the 8th, the
    ''' result is the 5th.
    ''' </summary>
    Function BUSCAR_DATA_IMEDIATAMENTE_ANTERIOR_A_ESTE_DIARIO_DE_HOJE(ByVal Data_de_Hoje50 As Date) As Date
        '
        If EXISTE_UM_DIARIO_ANTERIOR_A_HOJE(Data_de_Hoje50) Then
            '
            Dim Conexao As New OleDbConnection
            Dim Comando As New OleDbCommand

            Conexao.ConnectionString = String_de_conexao_local80
            Conexao.Open()
            '
            Dim PametrosDePesquisaX As String = "DataRegistoDiario < CDATE('" & Data_de_Hoje50 & "')"
            '
            Dim SQL As String = "SELECT DataRegistoDiario FROM tb05Diario where " & PametrosDePesquisaX & " order by DataRegistoDiario DESC"
            '
            Comando.CommandText = SQL
            Comando.CommandType = CommandType.Text
            Comando.Connection = Conexao
            '
            Dim Result As OleDbDataReader = Comando.ExecuteReader
            '
            Result.Read()
            '
            Dim Data As Date
            Data = Result.GetDateTime(0)
            '
            Conexao.Close()
            '
            '
            Return Data
            '
        Else
            Return Data_de_Hoje50 ' Retorna a mesma data porque não esiste uma data anterior!
        End If
        '
    End Function

    ''' <summary>
    ''' Lists the distinct journal dates between the two bounds, both inclusive. A date recorded
    ''' twice appears once.
    ''' </summary>
    Function LISTAR_DATAS_EM_QUE_HOUVE_DIARIO(ByVal Desde50 As Date, ByVal Ate50 As Date) As List(Of Date)
        '
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        '
        Dim ParamTrosDePesquizaX As String = "DataRegistoDiario >= CDATE('" & Desde50 & "') and DataRegistoDiario <= CDATE('" & Ate50 & "')"

        Dim SQL As String = "SELECT distinct DataRegistoDiario FROM tb05Diario WHERE " & ParamTrosDePesquizaX & ""
        '
        Comando.CommandText = SQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        '
        Dim Result As OleDbDataReader = Comando.ExecuteReader
        '
        Dim Lista As New List(Of Date)
        '
        '
        While Result.Read
            Lista.Add(Result.GetDateTime(0))
        End While
        '
        Conexao.Close()
        '
        Return Lista
        '

    End Function

    ''' <summary>
    ''' Lists every tb05Diario row with its description, date and user. There is no ORDER BY, so
    ''' rows come in whatever order the provider returns them.
    ''' </summary>
    Function LISTAR_OPERACOES_DO_DIARIO() As List(Of Diario)
        '
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        '
        '
        Dim ChaveSelecao As String = "Designacao, DataRegistoDiario, UsuarioMesmo"
        '
        Dim Condicao As String = ""
        '

        '
        Dim SQL_Statement As String = "SELECT " & ChaveSelecao & " FROM tb05Diario"
        '
        Comando.CommandText = SQL_Statement
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim Resultado As OleDbDataReader = Comando.ExecuteReader
        '
        '
        Dim Lista As New List(Of Diario)
        '
        Dim Indice As Integer = 0
        While Resultado.Read
            Dim Diario As New Diario(String_de_conexao_local80)
            ' Numero is a running index starting at 1 in read order, stored in the String
            ' property; it is not a key from the table.
            Indice += 1
            Diario.Numero = Indice
            Diario.Hintorico = Resultado.GetString(0)
            Diario.Data = Resultado.GetDateTime(1)
            Diario.Username = Resultado.GetString(2)
            '
            Lista.Add(Diario)
            '
        End While
        '
        Conexao.Close()
        '
        Return Lista
        '
    End Function

#End Region

End Class
