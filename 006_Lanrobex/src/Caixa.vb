''' <summary>
''' Caixa holds one daily cash register row of the Access table tb05Caixas and also reads, creates,
''' reopens and closes those rows through OleDb, opening and closing a fresh connection from the
''' string given to the constructor for every query. The three fetch methods read the same thirteen
''' columns by position and then work out the totals and final balances in memory, so the objects
''' they return carry figures the table does not store. New rows are created by ADICIONAR, which
''' requires Diario's check for the date to pass. ADICIONAR_PARA_CORRECCAO carries the latest
''' earlier register's final balances forward as the new row's opening balances. Closing first
''' writes the day balances reported by GastosCalculador and only then clears EstaAberto, optionally
''' closing an individual register as well. The text "Vazio" marks absence throughout: an object for
''' a row that was not found, no earlier register, or an empty table.
''' </summary>
Public Class Caixa

    ''' <summary>
    ''' Filled from the Numeracao column. ADICIONAR takes a new value from Torvalor.Buscas for each
    ''' row and builds the register code from it. BUSCAR_CODIGO_DA_CAIXA_MAIS_RECENTE treats the
    ''' highest value as the latest register.
    ''' </summary>
    Public Property Numeracao_Caixa As Int32 'Este é numerador
    ''' <summary>
    ''' Key used by every code-based query on the CodigoCaixa column. It holds "Vazio" when a fetch
    ''' finds no row, and FECHAR_CAIXA passes that text on as if it were an ordinary code.
    ''' </summary>
    Public Property Codigo_Caixa As String
    ''' <summary>
    ''' ADICIONAR_PARA_CORRECCAO always stores "1" here, because it passes that value into
    ''' ADICIONAR's Turno50 parameter.
    ''' </summary>
    Public Property Turno As String
    Public Property Data_Abertura As Date
    Public Property Data_Fechamento As Date



    ''' <summary>
    ''' EstadoBooleano mirrors the EstaAberto column. EstadoEmPortugues is its display text:
    ''' "Aberto" or "Fechado", or "Vazio" when no row was found.
    ''' </summary>
    Public Property EstadoBooleano As Boolean
    Public Property EstadoEmPortugues As String


    ''' <summary>
    ''' Opening balances are split between the cash drawer and the bank. The total is not read from
    ''' the table but summed from the two parts by the fetch methods; for example, 100 in the drawer
    ''' and 250 in the bank give 350.
    ''' </summary>
    Public Property Saldo_Inicial_do_Banco As Double
    Public Property Saldo_Inicial_da_Caixa As Double
    Public Property Saldo_Inicial_Total As Double

    ''' <summary>
    ''' Day balances come from SaldoDoDiaNaCaixa and SaldoDoDiaNoBanco, the columns FECHAR_CAIXA
    ''' fills through ACTUALIZAR_SALDO_DO_DIA_DESTA_CAIXA1 just before it closes a register.
    ''' </summary>
    Public Property Saldo_do_dia_na_Caixa As Double
    Public Property Saldo_do_dia_no_Banco As Double
    Public Property Saldo_do_dia_Total As Double

    ''' <summary>
    ''' Each final balance is the opening balance plus the day balance on the same side: 100 opening
    ''' and 40 for the day in the drawer give a Saldo_Final_na_Caixa of 140.
    ''' ADICIONAR_PARA_CORRECCAO carries these values forward as the next register's opening
    ''' balances.
    ''' </summary>
    Public Property Saldo_Final_na_Caixa As Double
    Public Property Saldo_Final_no_Banco As Double
    Public Property Saldo_Final_Total As Double

    Public Property Entradas_da_Caixa As Double
    Public Property Entradas_do_Banco As Double
    Public Property Entradas_Total As Double


    Public Property Saidas_da_Caixa As Double
    Public Property Saidas_do_Banco As Double
    Public Property Saidas_Total As Double

    ''' <summary>
    ''' Hours are kept as text exactly as stored. ADICIONAR_PARA_CORRECCAO builds them from hour,
    ''' minute and second joined by a colon and a space.
    ''' </summary>
    Public Property HoraAbertura As String
    ''' <summary>
    ''' Loaded from the UsuarioMesmo column, not from Username. The fetch methods check whether it
    ''' equals "Vazio" to decide which text goes into the closing name.
    ''' </summary>
    Public Property Username_Abertura As String
    Public Property Nome_Funcionario_Abertura As String

    Public Property Nome_Funcionario_Fechamento As String
    Public Property HoraFechamento As String
    ''' <summary>
    ''' Set explicitly only by the two single-row fetches. Objects built by
    ''' LISTAR_CAIXAS_ABERTAS_ANTIGAS keep the Boolean default of False, even though their rows
    ''' exist.
    ''' </summary>
    Public Property Existe As Boolean


    ''' <summary>
    ''' Every query method opens its own connection from this string. Every Caixa created inside the
    ''' methods receives the same string, so the returned objects can run queries themselves.
    ''' </summary>
    Private Property String_de_conexao_local80 As String


    ''' <summary>
    ''' Only stores the connection string; no connection is opened until a method runs.
    ''' </summary>
    Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Never returns Nothing. When EXISTE_CAIXA_DESTA_DATA finds a row, the method returns a fully
    ''' populated Caixa; otherwise it returns one with Existe False, zero balances, today's date and
    ''' "Vazio" texts. If several rows share the date, only the first row the reader yields is used.
    ''' </summary>
    Public Function BUSCAR_CAIXA_POR_DATA(ByVal Data50 As Date) As Caixa

        Dim Caixa_local As Caixa
        Caixa_local = New Caixa(String_de_conexao_local80)

        ' The existence check runs first on its own connection. It is what lets the later DR.Read
        ' and the typed getters assume that a row is there.
        Dim EXISTE_A_CAIXA As Boolean = EXISTE_CAIXA_DESTA_DATA(Data50)

        If EXISTE_A_CAIXA = True Then
            Caixa_local.Existe = True
            Dim MinhaConexao As New OleDb.OleDbConnection
            Dim Meucomando As New OleDb.OleDbCommand


            MinhaConexao.ConnectionString = String_de_conexao_local80
            MinhaConexao.Open()

            Dim ColunasDaTabelas12, ColunasDatabela345, ColunasDaTabelas As String


            ' The first list ends with a comma so that the two halves join into one column list.
            ' The order of these thirteen names fixes the ordinals 0 to 12 used by the Get calls
            ' below, so inserting or reordering a name shifts every one of them.
            ColunasDaTabelas12 = "Numeracao, CodigoCaixa, DataRegistoDiario, UsuarioMesmo, Turno, DataFechamento, HoraAbertura, Horafechamento,"
            ColunasDatabela345 = "SaldoInicialNaCaixa, SaldoInicialNoBanco, EstaAberto, SaldoDoDiaNaCaixa, SaldoDoDiaNoBanco"
            ColunasDaTabelas = ColunasDaTabelas12 & ColunasDatabela345


            ' VB turns the date into text with its string conversion, and Access parses that text
            ' again with CDate. Both sides go through CDate, so dates are compared as date values,
            ' which requires the database to read the date text in the format the application
            ' writes.
            Dim SQL As String = "SELECT " & ColunasDaTabelas & " FROM tb05Caixas WHERE cdate(DataRegistoDiario) = cdate('" & Data50 & "')"

            Meucomando.CommandText = SQL
            Meucomando.CommandType = CommandType.Text
            Meucomando.Connection = MinhaConexao

            Dim DR As OleDb.OleDbDataReader = Meucomando.ExecuteReader

            DR.Read()


            ' The typed getters throw on a NULL or a mismatched type, so each of these thirteen
            ' columns must hold a value of the expected type for the fetch to finish.
            Caixa_local.Numeracao_Caixa = DR.GetInt32(0)

            'CODIGO DA CAIXA DEVE SER IGUAL PARA TODOS OS TRES CAMPOS DA CAIXA. ISTO É, CAIXAS E CAIXA INDIVIDUAL

            Caixa_local.Codigo_Caixa = DR.GetString(1)
            Caixa_local.Data_Abertura = DR.GetDateTime(2)
            Caixa_local.Username_Abertura = DR.GetString(3)
            Caixa_local.Turno = DR.GetString(4)
            Caixa_local.Data_Fechamento = DR.GetDateTime(5)

            Caixa_local.HoraAbertura = DR.GetString(6)
            Caixa_local.HoraFechamento = DR.GetString(7)

            Caixa_local.Saldo_Inicial_da_Caixa = DR.GetDouble(8)
            Caixa_local.Saldo_Inicial_do_Banco = DR.GetDouble(9)
            Caixa_local.Saldo_Inicial_Total = Caixa_local.Saldo_Inicial_da_Caixa + Caixa_local.Saldo_Inicial_do_Banco


            Caixa_local.EstadoBooleano = DR.GetBoolean(10)
            Caixa_local.Saldo_do_dia_na_Caixa = DR.GetDouble(11)
            Caixa_local.Saldo_do_dia_no_Banco = DR.GetDouble(12)
            Caixa_local.Saldo_do_dia_Total = Caixa_local.Saldo_do_dia_na_Caixa + Caixa_local.Saldo_do_dia_no_Banco

            ' The three final figures stay consistent because the total final balance equals total
            ' opening plus total day: 350 opening and 60 for the day give 410.
            Caixa_local.Saldo_Final_na_Caixa = Caixa_local.Saldo_Inicial_da_Caixa + Caixa_local.Saldo_do_dia_na_Caixa
            Caixa_local.Saldo_Final_no_Banco = Caixa_local.Saldo_Inicial_do_Banco + Caixa_local.Saldo_do_dia_no_Banco
            Caixa_local.Saldo_Final_Total = Caixa_local.Saldo_Inicial_Total + Caixa_local.Saldo_do_dia_Total


            If Caixa_local.EstadoBooleano = True Then
                Caixa_local.EstadoEmPortugues = "Aberto"
            Else
                Caixa_local.EstadoEmPortugues = "Fechado"
            End If

            Caixa_local.Nome_Funcionario_Abertura = "xxxxxxxxxxxxxxxxxxxxxxxxxxxxx"


            ' If the opening user is the text "Vazio", the closing name becomes "Ninguém fez o
            ' fechamento"; any other user gets the text assigned in the first branch.
            If Caixa_local.Username_Abertura <> "Vazio" Then
                Caixa_local.Nome_Funcionario_Fechamento = "xxxxxxxxxxxxxxxxxxxxxxxxxxxxx"
            Else
                Caixa_local.Nome_Funcionario_Fechamento = "Ninguém fez o fechamento"
            End If

            MinhaConexao.Close()
        Else
            ' Fallback object with Existe False, both dates set to today, texts set to "Vazio" and
            ' every balance at zero. Callers can read any property without a null check and test
            ' Existe or Codigo_Caixa to detect that no row was found.
            Caixa_local.Existe = False
            Caixa_local.Codigo_Caixa = "Vazio"
            Caixa_local.Data_Abertura = Now.Date
            Caixa_local.Username_Abertura = "Vazio"
            Caixa_local.Turno = "Vazio"
            Caixa_local.Data_Fechamento = Now.Date

            Caixa_local.HoraAbertura = "Vazio"
            Caixa_local.HoraFechamento = "Vazio"

            Caixa_local.Saldo_Inicial_da_Caixa = 0
            Caixa_local.Saldo_Inicial_do_Banco = 0
            Caixa_local.Saldo_Inicial_Total = 0


            Caixa_local.Saldo_do_dia_na_Caixa = 0
            Caixa_local.Saldo_do_dia_no_Banco = 0
            Caixa_local.Saldo_do_dia_Total = 0


            Caixa_local.Saldo_Final_na_Caixa = 0
            Caixa_local.Saldo_Final_no_Banco = 0
            Caixa_local.Saldo_Final_Total = 0


            Caixa_local.EstadoBooleano = False
            Caixa_local.EstadoEmPortugues = "Vazio"


            Caixa_local.Nome_Funcionario_Abertura = "Vazio"
            Caixa_local.Nome_Funcionario_Fechamento = "Vazio"

        End If

        Return Caixa_local

    End Function
    ''' <summary>
    ''' Uses the same column mapping and the same not-found object as BUSCAR_CAIXA_POR_DATA. Here
    ''' the row is chosen by CodigoCaixa through a bound parameter, after ESTA_CAIXA_EXISTE has
    ''' confirmed at least one match.
    ''' </summary>
    Public Function BUSCAR_CAIXA_POR_CODIGO(ByVal Codigo_Caixa50 As String) As Caixa

        Dim EXISTE_A_CAIXA As Boolean = ESTA_CAIXA_EXISTE(Codigo_Caixa50)

        Dim _Caixa As New Caixa(String_de_conexao_local80)

        If EXISTE_A_CAIXA = True Then
            _Caixa.Existe = True


            Dim MinhaConexao As New OleDb.OleDbConnection
            Dim Meucomando As New OleDb.OleDbCommand

            MinhaConexao.ConnectionString = String_de_conexao_local80
            MinhaConexao.Open()

            Dim ColunasDaTabelas12, ColunasDatabela345, ColunasDaTabelas As String


            ColunasDaTabelas12 = "Numeracao, CodigoCaixa, DataRegistoDiario, UsuarioMesmo, Turno, DataFechamento, HoraAbertura, Horafechamento,"
            ColunasDatabela345 = "SaldoInicialNaCaixa, SaldoInicialNoBanco, EstaAberto, SaldoDoDiaNaCaixa, SaldoDoDiaNoBanco"
            ColunasDaTabelas = ColunasDaTabelas12 & ColunasDatabela345

            Dim SQL As String = "SELECT " & ColunasDaTabelas & " FROM tb05Caixas WHERE CodigoCaixa = ?"

            Meucomando.CommandText = SQL
            Meucomando.CommandType = CommandType.Text
            Meucomando.Connection = MinhaConexao
            ' OleDb binds "?" placeholders by position, not by name. Nothing is replaced with an
            ' empty string, which matches only a row whose code is empty.
            Meucomando.Parameters.AddWithValue("?", If(Codigo_Caixa50, ""))

            Dim DR As OleDb.OleDbDataReader = Meucomando.ExecuteReader

            DR.Read()


            _Caixa.Numeracao_Caixa = DR.GetInt32(0)

            'CODIGO DA CAIXA DEVE SER IGUAL PARA TODOS OS TRES CAMPOS DA CAIXA. ISTO É, CAIXAS E CAIXA INDIVIDUAL

            _Caixa.Codigo_Caixa = DR.GetString(1)
            _Caixa.Data_Abertura = DR.GetDateTime(2)
            _Caixa.Username_Abertura = DR.GetString(3)
            _Caixa.Turno = DR.GetString(4)
            _Caixa.Data_Fechamento = DR.GetDateTime(5)

            _Caixa.HoraAbertura = DR.GetString(6)
            _Caixa.HoraFechamento = DR.GetString(7)

            _Caixa.Saldo_Inicial_da_Caixa = DR.GetDouble(8)
            _Caixa.Saldo_Inicial_do_Banco = DR.GetDouble(9)
            _Caixa.Saldo_Inicial_Total = _Caixa.Saldo_Inicial_da_Caixa + _Caixa.Saldo_Inicial_do_Banco


            _Caixa.EstadoBooleano = DR.GetBoolean(10)
            _Caixa.Saldo_do_dia_na_Caixa = DR.GetDouble(11)
            _Caixa.Saldo_do_dia_no_Banco = DR.GetDouble(12)
            _Caixa.Saldo_do_dia_Total = _Caixa.Saldo_do_dia_na_Caixa + _Caixa.Saldo_do_dia_no_Banco

            _Caixa.Saldo_Final_na_Caixa = _Caixa.Saldo_Inicial_da_Caixa + _Caixa.Saldo_do_dia_na_Caixa
            _Caixa.Saldo_Final_no_Banco = _Caixa.Saldo_Inicial_do_Banco + _Caixa.Saldo_do_dia_no_Banco
            _Caixa.Saldo_Final_Total = _Caixa.Saldo_Inicial_Total + _Caixa.Saldo_do_dia_Total


            If _Caixa.EstadoBooleano = True Then
                _Caixa.EstadoEmPortugues = "Aberto"
            Else
                _Caixa.EstadoEmPortugues = "Fechado"
            End If

            _Caixa.Nome_Funcionario_Abertura = "xxxxxxxxxxxxxxxxxxxxxxxxxxxxx"


            If _Caixa.Username_Abertura <> "Vazio" Then
                _Caixa.Nome_Funcionario_Fechamento = "xxxxxxxxxxxxxxxxxxxxxxxxxxxxx"
            Else
                _Caixa.Nome_Funcionario_Fechamento = "Ninguém fez o fechamento"
            End If

            MinhaConexao.Close()
        Else
            _Caixa.Existe = False
            _Caixa.Codigo_Caixa = "Vazio"
            _Caixa.Data_Abertura = Now.Date
            _Caixa.Username_Abertura = "Vazio"
            _Caixa.Turno = "Vazio"
            _Caixa.Data_Fechamento = Now.Date

            _Caixa.HoraAbertura = "Vazio"
            _Caixa.HoraFechamento = "Vazio"

            _Caixa.Saldo_Inicial_da_Caixa = 0
            _Caixa.Saldo_Inicial_do_Banco = 0
            _Caixa.Saldo_Inicial_Total = 0


            _Caixa.Saldo_do_dia_na_Caixa = 0
            _Caixa.Saldo_do_dia_no_Banco = 0
            _Caixa.Saldo_do_dia_Total = 0


            _Caixa.Saldo_Final_na_Caixa = 0
            _Caixa.Saldo_Final_no_Banco = 0
            _Caixa.Saldo_Final_Total = 0


            _Caixa.EstadoBooleano = False
            _Caixa.EstadoEmPortugues = "Vazio"


            _Caixa.Nome_Funcionario_Abertura = "Vazio"
            _Caixa.Nome_Funcionario_Fechamento = "Vazio"

        End If

        Return _Caixa

    End Function


    ''' <summary>
    ''' Builds one Caixa for each register still marked open and dated strictly before the given
    ''' day. With no such rows the list is empty, not Nothing. Because the filter requires
    ''' EstaAberto True, each item's EstadoEmPortugues ends up "Aberto".
    ''' </summary>
    Public Function LISTAR_CAIXAS_ABERTAS_ANTIGAS(ByVal Data_de_Hoje50 As Date) As List(Of Caixa)
        Dim MinhaConexao As New OleDb.OleDbConnection
        Dim Meucomando As New OleDb.OleDbCommand

        MinhaConexao.ConnectionString = String_de_conexao_local80
        MinhaConexao.Open()

        Dim ColunasDaTabelas12, ColunasDatabela345, ColunasDaTabelas As String

        ColunasDaTabelas12 = "Numeracao, CodigoCaixa, DataRegistoDiario, UsuarioMesmo, Turno, DataFechamento, HoraAbertura, Horafechamento,"
        ColunasDatabela345 = "SaldoInicialNaCaixa, SaldoInicialNoBanco, EstaAberto, SaldoDoDiaNaCaixa, SaldoDoDiaNoBanco"

        ColunasDaTabelas = ColunasDaTabelas12 & ColunasDatabela345

        ' Uses the same condition text as QUANTAS_CAIXAR_ANTERIORES_A_HOJE_ESTAO_ABERTAS, so both
        ' methods select the same rows for the same date. A register dated on the given day itself
        ' is excluded by the strict less-than.
        Dim Condicao As String = " WHERE EstaAberto = True and CDATE(DataRegistoDiario) < CDATE('" & Data_de_Hoje50 & "')"

        Dim SQL As String = "SELECT " & ColunasDaTabelas & " FROM tb05Caixas" & Condicao & ""

        Meucomando.CommandText = SQL
        Meucomando.CommandType = CommandType.Text
        Meucomando.Connection = MinhaConexao

        Dim DR As OleDb.OleDbDataReader = Meucomando.ExecuteReader

        Dim listaCaixas As New List(Of Caixa)

        While DR.Read()

            ' Each item is built with the shared connection string, so the caller can run further
            ' methods on the returned objects.
            Dim Nova_Caixa As New Caixa(String_de_conexao_local80)

            Nova_Caixa.Numeracao_Caixa = DR.GetInt32(0)

            'CODIGO DA CAIXA DEVE SER IGUAL PARA TODOS OS TRES CAMPOS DA CAIXA. ISTO É, CAIXAS E CAIXA INDIVIDUAL

            Nova_Caixa.Codigo_Caixa = DR.GetString(1)
            Nova_Caixa.Data_Abertura = DR.GetDateTime(2)
            Nova_Caixa.Username_Abertura = DR.GetString(3)
            Nova_Caixa.Turno = DR.GetString(4)
            Nova_Caixa.Data_Fechamento = DR.GetDateTime(5)

            Nova_Caixa.HoraAbertura = DR.GetString(6)
            Nova_Caixa.HoraFechamento = DR.GetString(7)

            Nova_Caixa.Saldo_Inicial_da_Caixa = DR.GetDouble(8)
            Nova_Caixa.Saldo_Inicial_do_Banco = DR.GetDouble(9)
            Nova_Caixa.Saldo_Inicial_Total = Nova_Caixa.Saldo_Inicial_da_Caixa + Nova_Caixa.Saldo_Inicial_do_Banco


            Nova_Caixa.EstadoBooleano = DR.GetBoolean(10)
            Nova_Caixa.Saldo_do_dia_na_Caixa = DR.GetDouble(11)
            Nova_Caixa.Saldo_do_dia_no_Banco = DR.GetDouble(12)
            Nova_Caixa.Saldo_do_dia_Total = Nova_Caixa.Saldo_do_dia_na_Caixa + Nova_Caixa.Saldo_do_dia_no_Banco

            Nova_Caixa.Saldo_Final_na_Caixa = Nova_Caixa.Saldo_Inicial_da_Caixa + Nova_Caixa.Saldo_do_dia_na_Caixa
            Nova_Caixa.Saldo_Final_no_Banco = Nova_Caixa.Saldo_Inicial_do_Banco + Nova_Caixa.Saldo_do_dia_no_Banco
            Nova_Caixa.Saldo_Final_Total = Nova_Caixa.Saldo_Inicial_Total + Nova_Caixa.Saldo_do_dia_Total


            If Nova_Caixa.EstadoBooleano = True Then
                Nova_Caixa.EstadoEmPortugues = "Aberto"
            Else
                Nova_Caixa.EstadoEmPortugues = "Fechado"
            End If

            Nova_Caixa.Nome_Funcionario_Abertura = "xxxxxxxxxxxxxxxxxxxxxxxxxx"

            If Nova_Caixa.Username_Abertura <> "Vazio" Then
                Nova_Caixa.Nome_Funcionario_Fechamento = "xxxxxxxxxxxxxxxxxxxxxx"
            Else
                Nova_Caixa.Nome_Funcionario_Fechamento = "Ninguém fez o fechamento"
            End If


            listaCaixas.Add(Nova_Caixa)

        End While

        MinhaConexao.Close()

        Return listaCaixas
    End Function

    ''' <summary>
    ''' Count on an aggregate always yields one row, so the single Read finds a value even when
    ''' nothing matches and the result is 0. Count(DataRegistoDiario) counts only rows whose date is
    ''' not NULL.
    ''' </summary>
    Public Function QUANTAS_CAIXAR_ANTERIORES_A_HOJE_ESTAO_ABERTAS(ByVal Data_de_Hoje50 As Date) As Integer
        Dim MinhaConexao As New OleDb.OleDbConnection
        Dim Meucomando As New OleDb.OleDbCommand
        MinhaConexao.ConnectionString = String_de_conexao_local80
        MinhaConexao.Open()


        Dim Condicao As String = " WHERE EstaAberto = True and CDATE(DataRegistoDiario) < CDATE('" & Data_de_Hoje50 & "')"

        Dim SQL As String = "SELECT Count(DataRegistoDiario) FROM tb05Caixas" & Condicao & ""

        Meucomando.CommandText = SQL
        Meucomando.CommandType = CommandType.Text
        Meucomando.Connection = MinhaConexao

        Dim DR As OleDb.OleDbDataReader = Meucomando.ExecuteReader

        DR.Read()

        Dim Quantidade As Integer = DR.GetInt32(0)

        MinhaConexao.Close()

        Return Quantidade
    End Function


    ''' <summary>
    ''' Creates a missing register for the given date. It returns False at once when that date
    ''' already has one. Otherwise it inserts a row whose opening balances are the final balances of
    ''' the latest earlier register, or zero when there is none, and returns True when ADICIONAR
    ''' produced a code.
    ''' </summary>
    Public Function ADICIONAR_PARA_CORRECCAO(ByVal DataRegisto50 As Date, ByVal Username50 As String, ByVal UsuarioMesmo50 As String) As Boolean

        Dim EXISTE_DATA As Boolean = EXISTE_CAIXA_DESTA_DATA(DataRegisto50)

        If EXISTE_DATA = False Then

            Dim _String_da_operacao As String
            Dim _Codigo_Caixa As String

            Dim _Saldo_Inicial_na_Caixa As Double
            Dim _Saldo_Inicial_no_Banco As Double
            Dim _Saldo_Inicial_na_Caixa_e_no_Banco As Double

            Dim Codigo_da_CaixaDeOntem As String

            _Saldo_Inicial_na_Caixa = 0
            _Saldo_Inicial_no_Banco = 0
            _Saldo_Inicial_na_Caixa_e_no_Banco = 0

            ' The register found is the latest one before DataRegisto50, not necessarily the one
            ' for the previous calendar day. After a gap of three days, the balances come from the
            ' register three days back.
            Codigo_da_CaixaDeOntem = BUSCAR_CODIGO_DA_CAIXA_DE_ONTEM(DataRegisto50)

            If Codigo_da_CaixaDeOntem <> "Vazio" Then

                Dim OBJ_Caixa_de_Ontem As New Caixa(String_de_conexao_local80)
                ' The fetched register's final balances, its opening plus day balance on each
                ' side, become the new opening balances. Its day balances are only written when
                ' that register is closed, so an unclosed register carries forward whatever its
                ' day columns currently hold.
                OBJ_Caixa_de_Ontem = BUSCAR_CAIXA_POR_CODIGO(Codigo_da_CaixaDeOntem)

                _Saldo_Inicial_na_Caixa = OBJ_Caixa_de_Ontem.Saldo_Final_na_Caixa
                _Saldo_Inicial_no_Banco = OBJ_Caixa_de_Ontem.Saldo_Final_no_Banco
                _Saldo_Inicial_na_Caixa_e_no_Banco = OBJ_Caixa_de_Ontem.Saldo_Final_Total
            End If

            Dim Hora As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Hour, 2)
            Dim Minuto As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Minute, 2)
            Dim Segundo As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Second, 2)
            ' Each component is requested from the converter at length 2. The same text is then
            ' passed as both the opening and the closing hour of the new row.
            Dim Hora_Entrada As String = Hora & ": " & Minuto & ": " & Segundo

            ' This value goes into ADICIONAR's Turno50 parameter, so "1" ends up in the Turno
            ' column; the register code itself is generated inside ADICIONAR.
            _Codigo_Caixa = "1"
            _String_da_operacao = ADICIONAR(DataRegisto50, _Codigo_Caixa, Hora_Entrada, Hora_Entrada, _Saldo_Inicial_na_Caixa, _Saldo_Inicial_no_Banco, Username50, UsuarioMesmo50)

            Dim resultado As String = _String_da_operacao.Length > 0                                                                                                                                                                               '' ESTE CÓDIGO É ÚNICO E EXCLUSIVO PARA PER#MITIR O ADMINISTRDOR certificar de que a caixa foi adicionda, caso não exisstisse para a corrente DATA

            ' The comparison converts the text "True" or "False" back to a Boolean. The method
            ' therefore returns True exactly when ADICIONAR returned a non-empty code, which it
            ' does only after running the insert.
            If resultado = True Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Inserts a new register for DataDiario50 and returns its code. When Diario's check for that
    ''' date fails, it shows a message and returns an empty string, which callers treat as the
    ''' failure signal.
    ''' </summary>
    Public Function ADICIONAR(ByVal DataDiario50 As Date, ByVal Turno50 As String, ByVal HoraEntrada50 As String, ByVal HoraSaida50 As String, ByVal Saldo_Inicial_na_Caixa50 As Double, ByVal SaldoInicial_no_Banco50 As Double, ByVal Username50 As String, ByVal UsuarioMesmo50 As String) As String

        Dim OBJ_DIARIO As New Diario(String_de_conexao_local80)

        ' Rows are only created when EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1 returns True for the
        ' date.
        If OBJ_DIARIO.EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(DataDiario50) = True Then


            ' Numeracao and CodigoCaixa both come from this one number, the code being the number
            ' converted at length 4, so the two columns of a new row always correspond.
            Dim Nova_Numeracao As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb05Caixas", "Numeracao")
            Dim Codigo_Conta As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Nova_Numeracao, 4)


            Dim MinhaConexao As New OleDb.OleDbConnection
            Dim Meucomando As New OleDb.OleDbCommand

            MinhaConexao.ConnectionString = String_de_conexao_local80
            MinhaConexao.Open()


            Dim Parte1 As String = "Numeracao, CodigoCaixa, DataRegistoDiario, Username, "
            Dim Parte2 As String = "Turno, DataFechamento, HoraAbertura, Horafechamento, SaldoInicialNaCaixa, SaldoInicialNoBanco, UsuarioMesmo, UsuarioFechamentoMesmo"
            Dim Parte3 As String = Parte1 & Parte2

            ' Numeracao, the code, both dates and the balances are written into the SQL text,
            ' while the six "?" placeholders take the user and time values. The date also fills
            ' DataFechamento, so a new row starts with equal opening and closing dates. EstaAberto
            ' is not among the inserted columns, so its initial value is whatever the table gives
            ' it.
            Dim Parte22 As String = "" & Nova_Numeracao & ", '" & Codigo_Conta & "', '" & DataDiario50 & "', ?,"
            Dim Parte21 As String = " ?, '" & DataDiario50 & "', ?, ?, '" & Saldo_Inicial_na_Caixa50 & "', '" & SaldoInicial_no_Banco50 & "', ?, ?"
            Dim _Valores As String = Parte22 & Parte21


            Dim SQL1 As String = "INSERT INTO tb05Caixas (" & Parte3 & ") VALUES (" & _Valores & ")"

            Meucomando.CommandText = SQL1
            Meucomando.CommandType = CommandType.Text
            Meucomando.Connection = MinhaConexao
            ' Parameters must be added in the order their placeholders appear: Username, Turno,
            ' HoraAbertura, Horafechamento, UsuarioMesmo, UsuarioFechamentoMesmo. UsuarioMesmo50
            ' fills both of the last two, and Nothing becomes an empty string.
            Meucomando.Parameters.AddWithValue("?", If(Username50, ""))
            Meucomando.Parameters.AddWithValue("?", If(Turno50, ""))
            Meucomando.Parameters.AddWithValue("?", If(HoraEntrada50, ""))
            Meucomando.Parameters.AddWithValue("?", If(HoraSaida50, ""))
            Meucomando.Parameters.AddWithValue("?", If(UsuarioMesmo50, ""))
            Meucomando.Parameters.AddWithValue("?", If(UsuarioMesmo50, ""))

            ' ExecuteReader also runs statements that return no rows. The insert happens here, and
            ' the connection is then closed without anything being read.
            Dim Memoria_DR_1 As OleDb.OleDbDataReader = Meucomando.ExecuteReader

            MinhaConexao.Close()

            Dim OBJCaixa As New Caixa(String_de_conexao_local80)
            OBJCaixa = Me.BUSCAR_CAIXA_POR_DATA(Now.Date)

            ' This is the value written to CodigoCaixa, so callers can pass it straight to the
            ' code-based methods.
            Return Codigo_Conta

        Else
            MessageBox.Show("Não foi possível abrir a caixa geral. Porque o diário não foi aberto!")
            Return ""
        End If


    End Function

    ''' <summary>
    ''' Overwrites both day balances of the register with the given code. The result is True only
    ''' when exactly one row changed: an unknown code, which changes 0 rows, gives False, and so
    ''' does a code shared by several rows, even though those rows are still updated.
    ''' </summary>
    Public Function ACTUALIZAR_SALDO_DO_DIA_DESTA_CAIXA1(ByVal CodigoCaixa50 As String, ByVal Novo_Saldo_Da_Caixa50 As Double, ByVal Novo_Saldo_Do_Banco50 As Double) As Boolean

        Dim MinhaConexao As New OleDb.OleDbConnection
        Dim Meucomando As New OleDb.OleDbCommand
        MinhaConexao.ConnectionString = String_de_conexao_local80
        MinhaConexao.Open()


        Dim Parte1 As String = ""
        ' VB turns each Double into text with the current culture's number format, and Access
        ' converts the quoted text into the balance columns. The decimal separator therefore has
        ' to be one the database accepts.
        Dim Parte2 As String = "SaldoDoDiaNaCaixa = '" & Novo_Saldo_Da_Caixa50 & "', SaldoDoDiaNoBanco = '" & Novo_Saldo_Do_Banco50 & "'"
        Dim Parte3 As String = Parte1 & Parte2


        Dim SQL As String = "UPDATE tb05Caixas SET " & Parte3 & " WHERE CodigoCaixa = ?"

        Meucomando.CommandText = SQL
        Meucomando.CommandType = CommandType.Text
        Meucomando.Connection = MinhaConexao
        Meucomando.Parameters.AddWithValue("?", If(CodigoCaixa50, ""))

        Dim Meu_DR As OleDb.OleDbDataReader = Meucomando.ExecuteReader
        ' RecordsAffected reports how many rows the UPDATE changed, and it is available as soon as
        ' ExecuteReader returns.
        Dim Resultado As Integer = Meu_DR.RecordsAffected

        MinhaConexao.Close()

        If Resultado = 1 Then Return True Else Return False

    End Function
    ''' <summary>
    ''' Sets EstaAberto back to True for the given code and leaves the balances as they were. It
    ''' uses the same exactly-one-row rule for its result as the other updates.
    ''' </summary>
    Public Function REABRIR_A_CAIXA(ByVal CodigoCaixa50 As String) As Boolean
        Dim MinhaConexao As New OleDb.OleDbConnection
        Dim Meucomando As New OleDb.OleDbCommand
        MinhaConexao.ConnectionString = String_de_conexao_local80
        MinhaConexao.Open()


        Dim SQL As String = "UPDATE tb05Caixas SET EstaAberto = True WHERE CodigoCaixa = ?"

        Meucomando.CommandText = SQL
        Meucomando.CommandType = CommandType.Text
        Meucomando.Connection = MinhaConexao
        Meucomando.Parameters.AddWithValue("?", If(CodigoCaixa50, ""))

        Dim Meu_DR As OleDb.OleDbDataReader = Meucomando.ExecuteReader
        Dim Resultado As Integer = Meu_DR.RecordsAffected

        MinhaConexao.Close()

        If Resultado = 1 Then Return True Else Return False
    End Function
    ''' <summary>
    ''' Closes the register for Data50 in two steps. First the day balances from GastosCalculador
    ''' are written, then EstaAberto is set to False, but only if the first step changed exactly one
    ''' row. An individual register is closed last, and only when the main close also changed
    ''' exactly one row.
    ''' </summary>
    Public Function FECHAR_CAIXA(ByVal Data50 As Date, ByVal CodigoCaixaIndividual50 As String) As Boolean

        Dim Caixa_local As New Caixa(String_de_conexao_local80)
        ' When no register exists for the date, the fetched object's code is "Vazio". The balance
        ' update then changes a row only if some row actually has that code.
        Caixa_local = Me.BUSCAR_CAIXA_POR_DATA(Data50)

        Dim Saldo_Terminal2 As New GastosCalculador(String_de_conexao_local80)
        Dim Saldo_Terminal1 As New GastosCalculador(String_de_conexao_local80)
        ' The object returned by BUSCA_SALDO_DESTA_CAIXA replaces the instance created just above.
        ' Its Saldo_Caixa and Saldo_Banco become the register's day balances.
        Saldo_Terminal1 = Saldo_Terminal2.BUSCA_SALDO_DESTA_CAIXA(Caixa_local.Codigo_Caixa)

        Dim Resultado_da_Actualizacao_de_saldo As Boolean = ACTUALIZAR_SALDO_DO_DIA_DESTA_CAIXA1(Caixa_local.Codigo_Caixa, Saldo_Terminal1.Saldo_Caixa, Saldo_Terminal1.Saldo_Banco)

        If Resultado_da_Actualizacao_de_saldo = True Then


            Dim MinhaConexao As New OleDb.OleDbConnection
            Dim Meucomando As New OleDb.OleDbCommand
            MinhaConexao.ConnectionString = String_de_conexao_local80
            MinhaConexao.Open()

            Dim SQL As String = "UPDATE tb05Caixas SET EstaAberto = False WHERE CodigoCaixa = ?"

            Meucomando.CommandText = SQL
            Meucomando.CommandType = CommandType.Text
            Meucomando.Connection = MinhaConexao
            Meucomando.Parameters.AddWithValue("?", If(Caixa_local.Codigo_Caixa, ""))

            Dim Meu_DR_1 As OleDb.OleDbDataReader = Meucomando.ExecuteReader
            Dim Resultado_do_fecho_da_caixa As Integer = Meu_DR_1.RecordsAffected

            MinhaConexao.Close()


            Dim Objecto_CaixaIndividual As New CaixaIndividual(String_de_conexao_local80)


            If Resultado_do_fecho_da_caixa = 1 Then


                ' The code is compared in upper case, so "Vazio" in any casing, or an empty code,
                ' skips this step. Unlike AndAlso, And evaluates both comparisons.
                If UCase(CodigoCaixaIndividual50) <> "VAZIO" And UCase(CodigoCaixaIndividual50) <> "" Then

                    Objecto_CaixaIndividual.FECHAR_MINHA_CAIXA(CodigoCaixaIndividual50)

                End If


                Return True
            Else

                ' Reached when the balances were written but the close changed a number of rows
                ' other than one; the balances just written stay in place.
                Dim Mensagem As String = "Não foi possível actualizar os saldos, nem fechar a caixa"
                Dim Adicionar As String = vbCrLf & "Por favor, revê os dados e tente novamente."
                Dim MinhaMensagem As String = Mensagem & Adicionar

                MessageBox.Show(MinhaMensagem, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                Return False
            End If
        Else
            ' Reached whenever the balance update did not change exactly one row, for instance
            ' when no register exists for the date.
            MessageBox.Show("A caixa de hoje já está fechada!", "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

    End Function
    ''' <summary>
    ''' Reads EstaAberto from the first row with the given code. The Finally block closes the
    ''' connection even when reading throws, for example when no row matches and GetBoolean has
    ''' nothing to read; the exception still reaches the caller.
    ''' </summary>
    Public Function ESTA_CAIXA_ESTA_ABERTA(ByVal Codigo_Caixa50 As String) As Boolean
        Dim MinhaConexao As New OleDb.OleDbConnection
        Dim Meucomando As New OleDb.OleDbCommand

        MinhaConexao.ConnectionString = String_de_conexao_local80
        MinhaConexao.Open()

        Dim SQL As String = "SELECT EstaAberto FROM tb05Caixas WHERE CodigoCaixa = ?"

        Meucomando.CommandText = SQL
        Meucomando.CommandType = CommandType.Text
        Meucomando.Connection = MinhaConexao
        Meucomando.Parameters.AddWithValue("?", If(Codigo_Caixa50, ""))

        Dim Resultado As Boolean

        Try
            Dim DR As OleDb.OleDbDataReader = Meucomando.ExecuteReader

            DR.Read()

            Resultado = DR.GetBoolean(0)
        Finally
            MinhaConexao.Close()
        End Try

        Return Resultado

    End Function


    ''' <summary>
    ''' Reads a Boolean flag column named by Variavel50 for one register.
    ''' </summary>
    Public Function ESTA_VARIAVEL_JA_FOI_LANCADA(ByVal Codigo_Caixa50 As String, ByVal Variavel50 As String) As Boolean
        ' A row with the code must exist and the named column must hold a Boolean, because the
        ' first row is read without checking what Read returned.
        Dim MinhaConexao As New OleDb.OleDbConnection
        Dim Meucomando As New OleDb.OleDbCommand

        MinhaConexao.ConnectionString = String_de_conexao_local80
        MinhaConexao.Open()

        ' Quotes the column name the same way as ACTUALIZAR_ESTADO_DE_UMA_VARIAVEL, so both
        ' methods address the same column for the same Variavel50.
        Dim SQL1 As String() = {"SELECT [" & Variavel50.Replace("]", "]]") & "] FROM tb05Caixas WHERE CodigoCaixa = ?"}
        Dim SQL As String

        SQL = SQL1(0)

        Meucomando.CommandText = SQL
        Meucomando.CommandType = CommandType.Text
        Meucomando.Connection = MinhaConexao
        Meucomando.Parameters.AddWithValue("?", If(Codigo_Caixa50, ""))

        Dim DR As OleDb.OleDbDataReader = Meucomando.ExecuteReader

        DR.Read()

        Dim Resultado As Boolean = DR.GetBoolean(0)

        MinhaConexao.Close()

        Return Resultado

    End Function
    ''' <summary>
    ''' Writing counterpart of ESTA_VARIAVEL_JA_FOI_LANCADA: it stores Activar50 in the named column
    ''' for one register and returns True only when exactly one row changed.
    ''' </summary>
    Public Function ACTUALIZAR_ESTADO_DE_UMA_VARIAVEL(ByVal CodigoCaixa50 As String, ByVal Variavel50 As String, ByVal Activar50 As Boolean) As Boolean

        Dim MinhaConexao As New OleDb.OleDbConnection
        Dim Meucomando As New OleDb.OleDbCommand
        MinhaConexao.ConnectionString = String_de_conexao_local80
        MinhaConexao.Open()

        Dim Parte1 As String = ""
        ' Activar50 becomes the text True or False, which Access SQL reads as a Boolean literal.
        ' The column name is bracketed, with "]" doubled so the name stays a single identifier.
        Dim Parte2 As String = "[" & Variavel50.Replace("]", "]]") & "] = " & Activar50 & ""
        Dim Parte3 As String = Parte1 & Parte2

        Dim SQL As String = "UPDATE tb05Caixas SET " & Parte3 & " WHERE CodigoCaixa = ?"

        Meucomando.CommandText = SQL
        Meucomando.CommandType = CommandType.Text
        Meucomando.Connection = MinhaConexao
        Meucomando.Parameters.AddWithValue("?", If(CodigoCaixa50, ""))

        Dim Meu_DR As OleDb.OleDbDataReader = Meucomando.ExecuteReader
        Dim Resultado As Integer = Meu_DR.RecordsAffected

        MinhaConexao.Close()

        If Resultado = 1 Then Return True Else Return False

    End Function
    ''' <summary>
    ''' COUNT(*) always returns exactly one row, so Read and GetInt32 succeed even on an empty
    ''' table. Any count of one or more gives True, so several registers on one date still report
    ''' existence.
    ''' </summary>
    Public Function EXISTE_CAIXA_DESTA_DATA(ByVal Data_diario50 As Date) As Boolean

        Dim MinhaConexao As New OleDb.OleDbConnection
        Dim Meucomando As New OleDb.OleDbCommand

        MinhaConexao.ConnectionString = String_de_conexao_local80
        MinhaConexao.Open()

        ' Uses the same CDate comparison as BUSCAR_CAIXA_POR_DATA, so this check and the fetch it
        ' guards agree on which rows match the date.
        Dim SQL1 As String() = {"SELECT COUNT(*) FROM tb05Caixas WHERE cdate(DataRegistoDiario) = cdate('" & Data_diario50 & "')"}
        Dim SQL As String

        SQL = SQL1(0)

        Meucomando.CommandText = SQL
        Meucomando.CommandType = CommandType.Text
        Meucomando.Connection = MinhaConexao

        Dim DR As OleDb.OleDbDataReader = Meucomando.ExecuteReader

        DR.Read()

        Dim Resultado As Integer = DR.GetInt32(0)

        MinhaConexao.Close()

        Return Resultado >= 1

    End Function


    ''' <summary>
    ''' Counts the rows with the given code through a bound parameter. BUSCAR_CAIXA_POR_CODIGO calls
    ''' it before reading so that a row is known to exist.
    ''' </summary>
    Public Function ESTA_CAIXA_EXISTE(ByVal Codigo_Caixa50 As String) As Boolean

        Dim MinhaConexao As New OleDb.OleDbConnection
        Dim Meucomando As New OleDb.OleDbCommand

        MinhaConexao.ConnectionString = String_de_conexao_local80
        MinhaConexao.Open()

        Dim SQL1 As String() = {"SELECT COUNT(*) FROM tb05Caixas WHERE CodigoCaixa = ?"}
        Dim SQL As String

        SQL = SQL1(0)

        Meucomando.CommandText = SQL
        Meucomando.CommandType = CommandType.Text
        Meucomando.Connection = MinhaConexao
        Meucomando.Parameters.AddWithValue("?", If(Codigo_Caixa50, ""))

        Dim DR As OleDb.OleDbDataReader = Meucomando.ExecuteReader

        DR.Read()

        Dim Resultado As Integer = DR.GetInt32(0)

        MinhaConexao.Close()

        Return Resultado >= 1

    End Function

    ''' <summary>
    ''' Guard for BUSCAR_CODIGO_DA_CAIXA_MAIS_RECENTE: on an empty table, the MAX subquery there
    ''' would give NULL and match no row.
    ''' </summary>
    Public Function EXISTE_PELO_MENOS_UMA_CAIXA_NA_TABELA() As Boolean

        Dim MinhaConexao As New OleDb.OleDbConnection
        Dim Meucomando As New OleDb.OleDbCommand

        MinhaConexao.ConnectionString = String_de_conexao_local80
        MinhaConexao.Open()

        Dim SQL1 As String() = {"SELECT COUNT(*) FROM tb05Caixas"}
        Dim SQL As String

        SQL = SQL1(0)

        Meucomando.CommandText = SQL
        Meucomando.CommandType = CommandType.Text
        Meucomando.Connection = MinhaConexao

        Dim DR As OleDb.OleDbDataReader = Meucomando.ExecuteReader

        DR.Read()

        Dim Resultado As Integer = DR.GetInt32(0)

        MinhaConexao.Close()

        Return Resultado >= 1

    End Function


    ''' <summary>
    ''' Returns the code of the first row the reader yields for the date. A row for that date must
    ''' exist, because the reader is read without checking for one.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DA_CAIXA_POR_DATA(ByVal Data_diario50 As Date) As String

        Dim Resultado As String

        Dim MinhaConexao As New OleDb.OleDbConnection
        Dim Meucomando As New OleDb.OleDbCommand

        MinhaConexao.ConnectionString = String_de_conexao_local80
        MinhaConexao.Open()

        ' With several registers on one date, the query has no ORDER BY, so the database decides
        ' which code comes first.
        Dim SQL As String = "SELECT CodigoCaixa FROM tb05Caixas WHERE cdate(DataRegistoDiario) = cdate('" & Data_diario50 & "')"

        Meucomando.CommandText = SQL
        Meucomando.CommandType = CommandType.Text
        Meucomando.Connection = MinhaConexao

        Dim DR As OleDb.OleDbDataReader = Meucomando.ExecuteReader

        DR.Read()

        Resultado = DR.GetString(0)

        MinhaConexao.Close()

        Return Resultado

    End Function

    ''' <summary>
    ''' Runs the same query as BUSCAR_CODIGO_DA_CAIXA_POR_DATA and follows the same rules: a row
    ''' must exist, and the first one returned wins.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DA_CAIXA_UNICA_DE_HOJE(ByVal Data_diario50 As Date) As String
        Dim Resultado As String

        Dim MinhaConexao As New OleDb.OleDbConnection
        Dim Meucomando As New OleDb.OleDbCommand

        MinhaConexao.ConnectionString = String_de_conexao_local80
        MinhaConexao.Open()

        Dim SQL As String = "SELECT CodigoCaixa FROM tb05Caixas WHERE cdate(DataRegistoDiario) = cdate('" & Data_diario50 & "')"

        Meucomando.CommandText = SQL
        Meucomando.CommandType = CommandType.Text
        Meucomando.Connection = MinhaConexao

        Dim DR As OleDb.OleDbDataReader = Meucomando.ExecuteReader

        DR.Read()

        Resultado = DR.GetString(0)

        MinhaConexao.Close()

        Return Resultado
    End Function

    ''' <summary>
    ''' Returns the code of the row with the highest Numeracao, or "Vazio" when the table has no
    ''' rows at all.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DA_CAIXA_MAIS_RECENTE() As String

        If EXISTE_PELO_MENOS_UMA_CAIXA_NA_TABELA() = True Then

            Dim Resultado As String

            Dim MinhaConexao As New OleDb.OleDbConnection
            Dim Meucomando As New OleDb.OleDbCommand

            MinhaConexao.ConnectionString = String_de_conexao_local80
            MinhaConexao.Open()

            ' The subquery yields one number, so the outer WHERE selects a single row as long as
            ' Numeracao values are not repeated.
            Dim SeleccionarUltimaCaixa As String = "(SELECT MAX(Numeracao) from tb05Caixas)"

            Dim SQL As String = "SELECT CodigoCaixa FROM tb05Caixas WHERE Numeracao =" & SeleccionarUltimaCaixa & ""

            Meucomando.CommandText = SQL
            Meucomando.CommandType = CommandType.Text
            Meucomando.Connection = MinhaConexao

            Dim DR As OleDb.OleDbDataReader = Meucomando.ExecuteReader

            DR.Read()

            Resultado = DR.GetString(0)

            MinhaConexao.Close()

            Return Resultado

        Else
            Return "Vazio"
        End If

    End Function

    ''' <summary>
    ''' Looks back from a given day to the latest earlier register. ADICIONAR_PARA_CORRECCAO uses it
    ''' to find the balances to carry forward.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DA_CAIXA_DE_ONTEM(ByVal Data_de_Hoje50 As Date) As String

        Dim MinhaConexao As New OleDb.OleDbConnection
        Dim Meucomando As New OleDb.OleDbCommand

        MinhaConexao.ConnectionString = String_de_conexao_local80
        MinhaConexao.Open()

        ' This picks the latest row dated before Data_de_Hoje50; no such row gives "Vazio".
        Dim SeleccionarUltimaCaixa As String = " WHERE DataRegistoDiario < cdate(?) ORDER BY DataRegistoDiario DESC, Numeracao DESC"

        Dim SQL As String = "SELECT TOP 1 CodigoCaixa FROM tb05Caixas" & SeleccionarUltimaCaixa & ""

        Meucomando.CommandText = SQL
        Meucomando.CommandType = CommandType.Text
        Meucomando.Connection = MinhaConexao
        ' Left converts the date to text and keeps its first ten characters, which for a day,
        ' month and four-digit year format is the date without its time part.
        Meucomando.Parameters.AddWithValue("?", Left(Data_de_Hoje50, 10))

        Dim DR As OleDb.OleDbDataReader = Meucomando.ExecuteReader

        ' Read returns False when nothing matches, and If evaluates only the branch it picks, so
        ' GetString is called only when a row was read.
        Dim Resultado As String = If(DR.Read(), DR.GetString(0), "Vazio")

        MinhaConexao.Close()

        Return Resultado

    End Function

End Class
