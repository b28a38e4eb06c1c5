' Opens the daily journal for a date and answers queries over journal dates in tb05Diario through
' OleDb, with each method opening and closing its own connection from the connection string given
' to the constructor. Opening starts in ADICIONAR_DIARIO_INCLUIR_CAIXA_GERAL, which reports the
' outcome to the user. It passes to ADICIONAR_PRINCIPAL, which checks the date and the default
' fiscal year, inserts the journal row, then the tb05DiarioAdjunto row, then a new cash box
' carrying the previous cash box's closing balances. The remaining methods count, look up and list
' journal dates, and list journal rows as instances of this class.
Imports System.Data.OleDb
Imports Torvalor.Modelagem_de_dados
Imports Torvalor.Construtor_de_Aplicacoes
Imports Torvalor.Metodos_de_controle_de_acesso
Imports Torvalor.Converter

''' <summary>
''' An instance both runs the queries and, when built by LISTAR_OPERACOES_DO_DIARIO, holds one
''' journal row in Numero, Hintorico, Data and Username.
''' </summary>
Public Class Diario17
    Public Property Numero As String
    Public Property Hintorico As String
    Public Property Data As Date
    Public Property Username As String
    ''' <summary>
    ''' Set once by the constructor and used by every method to build a fresh connection; instances
    ''' created inside LISTAR_OPERACOES_DO_DIARIO receive the same string.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Sub New(ByVal String_de_conexao_local50 As String)

        String_de_conexao_local80 = String_de_conexao_local50

    End Sub
    ''' <summary>
    ''' Returns ADICIONAR_PRINCIPAL's result unchanged. Mostrar_sms80 silences only the success
    ''' message; the failure message is always shown.
    ''' </summary>
    Public Function ADICIONAR_DIARIO_INCLUIR_CAIXA_GERAL(ByVal Data50 As Date,
                                                         ByVal Mostrar_sms80 As Boolean,
                                                         ByVal Username50 As String) As Boolean

        ' A False here covers every refusal: a journal already exists for the date, no default
        ' fiscal year is set, or the companion row or the cash box was not created.
        Dim Diario_criado As Boolean = ADICIONAR_PRINCIPAL(Data50, Username50)


        If Diario_criado Then
            If Mostrar_sms80 Then
                Dim titulo As String
                titulo = "O DIÁRIO FOI ABERTO COM SUCESSO!"

                MessageBox.Show(titulo,
                                "Notificação",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Information)
            End If


            Return True
        Else
            Dim titulo As String
            titulo = "Falha ao tentar abrir o diário!" + vbNewLine +
                     "Tente novamente."

            MessageBox.Show(titulo,
                            "Notificação",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Stop)


            Return False
        End If


    End Function

    ''' <summary>
    ''' Order matters: the existence and fiscal-year checks come before any insert, and the journal
    ''' row precedes the companion row and the cash box.
    ''' </summary>
    Private Function ADICIONAR_PRINCIPAL(ByVal Data50 As Date,
                                 ByVal Username50 As String) As Boolean


        Dim Ano As Integer = Data50.Year
        Dim Existe_um_e_um_so_diario_para_hoje As Boolean


        ' The check returns True only when exactly one journal row matches. With zero rows, or
        ' with two or more, this branch runs and another journal row is inserted.
        Existe_um_e_um_so_diario_para_hoje = EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(Data50)
        If Existe_um_e_um_so_diario_para_hoje = False Then

            Dim Ano_Padrao_17 As New AnoEconomico17(String_de_conexao_local80)
            ' A default fiscal year of 0 means none is set, so the method returns before anything
            ' is written.
            If Ano_Padrao_17.BUSCAR_ANO_PADRAO() = 0 Then
                Return False
            End If

            Dim conn As New OleDb.OleDbConnection
            Dim cmd As New OleDbCommand()
            Dim resp As OleDbDataReader

            'Abriar conexao
            conn.ConnectionString = String_de_conexao_local80
            conn.Open()

            Dim Adicionado, aa, bb As Boolean
            Dim campos As String = "DataRegistoDiario, Username, UsernameTurnoUmAbertura, UsernameTurnoUmFecho, AnoFiscal, UsuarioMesmo"
            Dim valores As String = "?, ?, ?, ?, ?, ?"

            Dim comando As String = "INSERT INTO tb05Diario (" + campos + ") " +
                                    "VALUES (" + valores + ")"

            cmd.CommandText = comando
            cmd.CommandType = CommandType.Text
            ' OleDb binds the ? placeholders by position, not by name, so these six AddWithValue
            ' calls must stay in the same order as the columns in campos. The date is sent as text
            ' in the current culture's format.
            cmd.Parameters.AddWithValue("@DataRegistoDiario", CStr(Data50))
            ' A Nothing username becomes an empty string, and the same value fills all four user
            ' columns.
            cmd.Parameters.AddWithValue("@Username", If(Username50, ""))
            cmd.Parameters.AddWithValue("@UsernameTurnoUmAbertura", If(Username50, ""))
            cmd.Parameters.AddWithValue("@UsernameTurnoUmFecho", If(Username50, ""))
            ' The fiscal year stored is the calendar year of Data50, not the default year looked
            ' up above.
            cmd.Parameters.AddWithValue("@AnoFiscal", Ano)
            cmd.Parameters.AddWithValue("@UsuarioMesmo", If(Username50, ""))
            cmd.Connection = conn
            resp = cmd.ExecuteReader()
            conn.Close()


            ' The journal row is already stored at this point. The default fiscal year was checked
            ' before the insert, so this writes the companion row.
            aa = ADICIONAR_ADJUNTO(Data50)


            'Criar caixa
            Dim Saldo_Final_na_Caixa As Double = 0.00
            Dim Saldo_Final_no_Banco As Double = 0.00
            Dim Saldo_Final_Total As Double = 0.00

            Dim Caixa_17 As New Caixa(String_de_conexao_local80)
            ' The string "Vazio" is the marker for no earlier cash box. In that case the new cash
            ' box starts with zero balances.
            Dim codigo_Caixa_De_Ontem As String = Caixa_17.BUSCAR_CODIGO_DA_CAIXA_DE_ONTEM(Data50)

            If codigo_Caixa_De_Ontem <> "Vazio" Then

                'Buscar saldos do ultimo Dia de Caixa
                Dim Caixa_De_Ontem_17 As New Caixa(String_de_conexao_local80)
                Caixa_De_Ontem_17 = Caixa_17.BUSCAR_CAIXA_POR_CODIGO(codigo_Caixa_De_Ontem)
                ' The previous day's closing cash and bank balances become the opening figures
                ' passed to Caixa_17.ADICIONAR below.
                Saldo_Final_na_Caixa = Caixa_De_Ontem_17.Saldo_Final_na_Caixa
                Saldo_Final_no_Banco = Caixa_De_Ontem_17.Saldo_Final_no_Banco
                Saldo_Final_Total = Caixa_De_Ontem_17.Saldo_Final_Total
            End If


            Dim Hora, Minuto, Segundo As String
            ' Each clock part is requested at length 2. They are joined with ": ", so a space
            ' follows each colon in the stored time text.
            Hora = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Hour, 2)
            Minuto = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Minute, 2)
            Segundo = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Second, 2)
            Dim Hora_registo As String = Hora + ": " + Minuto + ": " + Segundo

            Dim Adicionada As String


            ' The new cash box gets number "1" and the same time in both time arguments.
            Dim Numero_Diario As String = "1"
            Adicionada = Caixa_17.ADICIONAR(Data50,
                                       Numero_Diario,
                                       Hora_registo,
                                       Hora_registo,
                                       Saldo_Final_na_Caixa,
                                       Saldo_Final_no_Banco,
                                       Username50,
                                       Username50)
            ' Caixa.ADICIONAR signals success by returning a non-empty string.
            bb = CBool(Adicionada.Length > 0)

            ' Both the companion row and the cash box must succeed. The journal row has already
            ' been written either way.
            If aa = True And bb = True Then
                Return True

            Else
                Return False
            End If

        End If

        ' Reached only when a journal already exists for the date; Nothing converts to False for a
        ' Boolean return.
        Return Nothing
    End Function

    ''' <summary>
    ''' Public as well, so it can be called on its own. It re-checks the default fiscal year and
    ''' returns False without writing when that year is 0.
    ''' </summary>
    Public Function ADICIONAR_ADJUNTO(ByVal DataRegisto50 As Date) As Boolean

        Dim dados20 As New AnoEconomico17(String_de_conexao_local80)
        Dim Ano_Padrao As Integer = dados20.BUSCAR_ANO_PADRAO()

        If Ano_Padrao <> 0 Then


            Dim conn As New OleDb.OleDbConnection
            Dim cmd As New OleDbCommand()
            Dim resp As OleDbDataReader

            'Abriar conexao
            conn.ConnectionString = String_de_conexao_local80
            conn.Open()

            Dim campos As String = "DataRegistoDiario"
            Dim valores As String = "?"

            Dim comando As String = "INSERT INTO tb05DiarioAdjunto (" + campos + ") " +
                                    "VALUES (" + valores + ")"

            cmd.CommandText = comando
            cmd.CommandType = CommandType.Text
            cmd.Parameters.AddWithValue("@DataRegistoDiario", CStr(DataRegisto50))
            cmd.Connection = conn
            resp = cmd.ExecuteReader()
            conn.Close()

            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Compares CDATE of the stored text with the date sent as text, so the stored value and
    ''' CStr(Data) must match in form for a hit.
    ''' </summary>
    Public Function EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(ByVal Data_do_Diario_Alvo50 As Date) As Boolean
        Dim conn As New OleDb.OleDbConnection
        Dim cmd As New OleDbCommand()
        Dim resp As Integer

        'Abrir conexao
        conn.ConnectionString = String_de_conexao_local80
        conn.Open()

        Dim Restricao As String = "CDATE(DataRegistoDiario)" + " = ?"

        Dim Argum As String = "SELECT COUNT(*) FROM tb05Diario" +
                                " WHERE " + Restricao + ""

        cmd.CommandText = Argum
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@Data", CStr(Data_do_Diario_Alvo50))
        cmd.Connection = conn
        Dim Respo As OleDbDataReader = cmd.ExecuteReader()

        Respo.Read()
        Dim Existe As Boolean
        resp = Respo.GetInt32(0)
        ' Only a count of exactly 1 counts as existing. For example, a count of 2 gives False.
        If resp = 1 Then


            'Messagem de erro - quando o diário já tiver sido aberto
            Existe = True
        Else
            Existe = False
        End If


        conn.Close()
        Return Existe
    End Function

    ''' <summary>
    ''' Any count of 1 or more gives True. BUSCAR_DATA_IMEDIATAMENTE_ANTERIOR_A_ESTE_DIARIO_DE_HOHE
    ''' uses it to avoid reading an empty result.
    ''' </summary>
    Private Function EXISTE_UM_DIARIO_ANTERIOR_A_HOJE(ByVal Data_do_Diario_Alvo50 As Date) As Boolean
        Dim conn As New OleDb.OleDbConnection
        Dim cmd As New OleDbCommand()
        Dim resp As Integer

        'Abrir conexao
        conn.ConnectionString = String_de_conexao_local80
        conn.Open()

        Dim Restricao As String = "CDATE(DataRegistoDiario)" + " < CDATE(?)"

        Dim Argum As String = "SELECT COUNT(*) FROM tb05Diario" +
                                " WHERE " + Restricao + ""

        cmd.CommandText = Argum
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@Data", CStr(Data_do_Diario_Alvo50))
        cmd.Connection = conn
        Dim Respo As OleDbDataReader = cmd.ExecuteReader()

        Respo.Read()
        Dim Existe As Boolean
        resp = Respo.GetInt32(0)
        If resp >= 1 Then


            Existe = True
        Else
            Existe = False
        End If


        conn.Close()
        Return Existe
    End Function

    Public Function BUSCAR_DATA_IMEDIATAMENTE_ANTERIOR_A_ESTE_DIARIO_DE_HOJE(ByVal Data_de_Hoje50 As Date) As Date

        ' The count runs first so that the reader below always has at least one row to read.
        Dim existeDiarioNoPassado As Boolean = EXISTE_UM_DIARIO_ANTERIOR_A_HOJE(Data_de_Hoje50)

        If existeDiarioNoPassado Then
            Dim conn As New OleDb.OleDbConnection
            Dim cmd As New OleDbCommand()
            Dim resp As OleDb.OleDbDataReader

            'Abrir conexao
            conn.ConnectionString = String_de_conexao_local80
            conn.Open()

            Dim Restricao As String = "DataRegistoDiario" + " < CDATE(?)"


            ' The rows are sorted newest first and only the first row is read, so the result is
            ' the latest journal date strictly before the given date.
            cmd.CommandText = "SELECT DataRegistoDiario FROM tb05Diario where " + Restricao + " order by DataRegistoDiario DESC"
            cmd.CommandType = CommandType.Text
            cmd.Parameters.AddWithValue("@Data", CStr(Data_de_Hoje50))
            cmd.Connection = conn

            resp = cmd.ExecuteReader()
            resp.Read()

            Dim Data_Alvo_17 As Date = resp.GetDateTime(0)

            conn.Close()

            Return Data_Alvo_17
        Else
            ' With no earlier journal, the input date itself is returned, so callers cannot tell
            ' this case apart from a real match by its type.
            Return Data_de_Hoje50
        End If
    End Function


    ''' <summary>
    ''' Both bounds are inclusive and DISTINCT removes repeated dates. There is no ORDER BY, so the
    ''' list follows whatever order the provider returns.
    ''' </summary>
    Public Function LISTAR_DATAS_EM_QUE_HOUVE_DIARIO(ByVal Desde50 As Date,
                                                    ByVal Ate50 As Date) As List(Of Date)

        Dim conn As New OleDb.OleDbConnection
        Dim cmd As New OleDbCommand()
        Dim resp As OleDbDataReader

        'Abrir conexao
        conn.ConnectionString = String_de_conexao_local80
        conn.Open()


        Dim Restricao As String = "DataRegistoDiario" +
                                  " >= CDATE(?)" +
                                  " and DataRegistoDiario" +
                                  " <= CDATE(?)"


        Dim Argumentos As String = "SELECT distinct DataRegistoDiario FROM tb05Diario" +
                                    " WHERE " + Restricao + ""

        cmd.CommandText = Argumentos
        cmd.CommandType = CommandType.Text
        ' Positional binding again: Desde must be added before Ate to match the two placeholders.
        cmd.Parameters.AddWithValue("@Desde", CStr(Desde50))
        cmd.Parameters.AddWithValue("@Ate", CStr(Ate50))
        cmd.Connection = conn

        resp = cmd.ExecuteReader()

        Dim Lista As New List(Of Date)
        Do While resp.Read
            Lista.Add(resp.GetDateTime(0))
        Loop

        conn.Close()

        Return Lista
    End Function



    ''' <summary>
    ''' Reads every row of tb05Diario with no filter. Each row becomes a new Diario17 that shares
    ''' this instance's connection string.
    ''' </summary>
    Public Function LISTAR_OPERACOES_DO_DIARIO() As List(Of Diario17)

        Dim conn As New OleDb.OleDbConnection
        Dim cmd As New OleDbCommand()
        Dim resp As OleDbDataReader


        'Abrir conexao
        conn.ConnectionString = String_de_conexao_local80
        conn.Open()


        Dim Restricao As String = ""
        Dim Campos As String = "Designacao, DataRegistoDiario, UsuarioMesmo"

        cmd.CommandText = "SELECT " + Campos + " FROM tb05Diario"
        cmd.CommandType = CommandType.Text
        cmd.Connection = conn

        resp = cmd.ExecuteReader()

        Dim Lista As New List(Of Diario17)
        Dim contador As Integer = 0

        Try
        Do While resp.Read
            ' Numero is a 1-based counter in read order, not a stored key. For example, the third
            ' row read gets "3".
            contador = contador + 1
            Dim Po As New Diario17(String_de_conexao_local80)
            Po.Numero = CStr(contador)
            ' GetString and GetDateTime throw on a database NULL, which ends the loop with an
            ' exception.
            Po.Hintorico = resp.GetString(0)
            Po.Data = resp.GetDateTime(1)
            Po.Username = resp.GetString(2)

            Lista.Add(Po)
        Loop
        Finally
        conn.Close()
        End Try

        Return Lista
    End Function

End Class
