''' <summary>
''' Reads and writes inventory header rows in table tb03Inventarios over OleDb, and each method
''' opens and closes its own connection built from the connection string the constructor stores.
''' ADICIONAR23 builds a code of the form INV + last two year digits + "/" + a new numbering. It
''' inserts the header with zero totals and Confirmado false, then passes that code to
''' ProdutosDoInventario to add the products. The code is the key the other methods take:
''' BUSCAR_UM_PROCESSAMENTO_SALARIAL23 loads one header, LISTAR23 repeats that for every code, the
''' ACTUALIZAR methods write totals and rate, and EXCLUIRDEFINITIVAMENTE deletes it. LISTAR_NOMES
''' reads descriptions from tb02ProcessamentoSalarial instead.
''' </summary>
Public Class Inventario

    ''' <summary>
    ''' Connection string that every method uses to open a new OleDbConnection. Nothing is kept open
    ''' between calls.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Public Property NumeroOrdem As Integer
    Public Property CodigoInventario As String
    Public Property DataRegisto As Date
    Public Property Username As String
    Public Property AnoFiscal As Integer
    Public Property CodigoMes As Integer
    Public Property Historico As String
    Public Property TotalProdutos As Integer
    ''' <summary>
    ''' Execution rate as a percentage: processed products divided by total products, times 100, as
    ''' computed in the ACTUALIZAR methods.
    ''' </summary>
    Public Property TaxaExecussao As Double
    Public Property TotalErros As Integer
    Public Property Confirmado As Boolean
    Public Property Estado As String
    Public Property Descricao As String

    ''' <summary>
    ''' The instance only holds the connection string. Any Inventario built this way can run all the
    ''' queries below.
    ''' </summary>
    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Function ADICIONAR23(ByVal DataRegisto50 As Date, ByVal Descricao50 As String, ByVal Historico50 As String, ByVal Username50 As String) As String

        Dim AnoEconomico80 As Integer
        ' Asks Torvalor.Buscas for the next value of column Numeracao in tb03Inventarios. That
        ' number is stored as-is and also becomes the tail of the inventory code.
        Dim Numeracao50 As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb03Inventarios", "Numeracao")
        Dim NumeracaoEmTexto80_2Digitos = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Numeracao50, 2)

        Dim Ja_confirmou80 As String = "N"

        Dim sql_commad80 As String
        Dim Confirmou80 As Boolean = False
        Dim pgcn80 As New OleDb.OleDbConnection
        Dim cmd80 As New OleDb.OleDbCommand
        Dim dr80 As OleDb.OleDbDataReader

        Dim Mes50 As Integer
        Dim Confirmado80 As Boolean
        Dim Numeracao80, campos1_80, CampoValores50, campos2_80 As String
        Dim ANO_EM_DOIS_DIGITOS, ANO80 As String
        Dim Numeracao_Texto80 As String
        Dim Aquivo_PDF_160, campos3_80 As String
        Dim CodigoDinamico80 As Integer

        Dim TaxaDeExecussao80 As Integer = 0
        Dim TaxaExecussao80 As Integer = 0

        ' Both the fiscal year and the month come from the registration date and not from the
        ' current clock.
        AnoEconomico80 = DataRegisto50.Year
        Mes50 = DataRegisto50.Month

        ' Right converts the integer year to text and keeps its last two characters, so a year
        ' 1999 gives "99".
        ANO_EM_DOIS_DIGITOS = Microsoft.VisualBasic.Right(AnoEconomico80, 2)

        ' With year text "99" and numbering text "07", the code is INV99/07. Uniqueness rests on
        ' the numbering returned above, not on the year.
        Dim CodigoPrecessamento80 As String = "INV" + ANO_EM_DOIS_DIGITOS + "/" + NumeracaoEmTexto80_2Digitos

        pgcn80.ConnectionString = String_de_conexao_local80
        pgcn80.Open()


        Dim Funcionario50 As Funcionario
        Funcionario50 = New Funcionario(String_de_conexao_local80)

        campos1_80 = "Numeracao, CodigoInventario, Descricao, DataRegisto, Username,"
        campos2_80 = "AnoFiscal, CodigoMes, Historico,"
        campos3_80 = "TotalDeProdutos, TotalDeErros, Confirmado, TaxaDeExecussao"

        CampoValores50 = ""

        ' The 12 column names are joined in the same order as the 12 values built below. A column
        ' and its value must be added or removed together.
        Dim INSERT_Campos_nomes80 = campos1_80 & campos2_80 & campos3_80 & CampoValores50

        ' Numeracao and the code are written into the SQL as literals. The date is turned into
        ' text by the current culture and quoted. Descricao and Username stay as ? placeholders.
        Dim CAMPOSPrincipa80 = "" & Numeracao50 & ", '" & CodigoPrecessamento80 & "', ?, '" & DataRegisto50 & "', ?,"
        Dim Valores1_80 = "" & AnoEconomico80 & ", " & Mes50 & ", ?, "
        ' TotalDeProdutos and TotalDeErros both start at 0, and Confirmado receives the text False
        ' from the Boolean.
        Dim Valores2_80 = "" & TaxaDeExecussao80 & ", " & TaxaDeExecussao80 & ", " & Confirmou80 & ","
        ' The rate goes in quoted as text '0', the same way the ACTUALIZAR methods later write it.
        Dim Valores3_80 = "'" & TaxaExecussao80 & "'"


        Dim Lista_de_Valores80 = CAMPOSPrincipa80 & Valores1_80 & Valores2_80 & Valores3_80

        sql_commad80 = "INSERT INTO tb03Inventarios (" & INSERT_Campos_nomes80 & ") VALUES (" & Lista_de_Valores80 & ")"
        cmd80.CommandText = sql_commad80
        cmd80.CommandType = CommandType.Text
        cmd80.Connection = pgcn80
        ' OleDb binds ? placeholders by position, not by name. The parameters must therefore be
        ' added in the order Descricao, Username, Historico, matching their places in the VALUES
        ' list. A Nothing argument is replaced by an empty string.
        cmd80.Parameters.AddWithValue("@Descricao", If(Descricao50, ""))
        cmd80.Parameters.AddWithValue("@Username", If(Username50, ""))
        cmd80.Parameters.AddWithValue("@Historico", If(Historico50, ""))

        ' ExecuteReader runs the INSERT. The returned reader is never read.
        dr80 = cmd80.ExecuteReader()


        Dim ProdutosDoInventario80 As ProdutosDoInventario
        ProdutosDoInventario80 = New ProdutosDoInventario(String_de_conexao_local80)

        ' Runs only after the header insert has executed, passing the freshly built code and the
        ' user name so the products are registered under that code.
        Dim RESULTADO_DE_DO_CADASTRO_DE_PRODUTOS80 As Integer = ProdutosDoInventario80.ADICIONAR_TODOS_PRODUTOS(CodigoPrecessamento80, Username50)


        pgcn80.Close()

        ' The returned code is the key the caller passes to the lookup, update and delete methods.
        Return CodigoPrecessamento80
    End Function

    ''' <summary>
    ''' Loads the first row whose CodigoInventario equals the given code into a new Inventario.
    ''' ColectarINSS50 is not used in the query.
    ''' </summary>
    Function BUSCAR_UM_PROCESSAMENTO_SALARIAL23(ByVal IdProcessamento50 As String, ByVal ColectarINSS50 As Boolean) As Inventario
        'Confirmado=boolean
        'True=-1 
        'False=0

        Dim campos1_80, campos2_80, campos3_80, CAMPOS80 As String
        Dim pgcn80 As New OleDb.OleDbConnection
        Dim sql80 As OleDb.OleDbDataReader
        Dim Vigentes80 As Inventario
        Dim cmd80 As New OleDb.OleDbCommand


        pgcn80.ConnectionString = String_de_conexao_local80
        pgcn80.Open()
        campos1_80 = "CodigoInventario, Descricao, DataRegisto, Username, "
        campos2_80 = "AnoFiscal, CodigoMes, Historico, TotalDeProdutos,"
        campos3_80 = "TotalDeErros, Confirmado, TaxaDeExecussao"

        ' Column order here fixes the reader indexes 0 to 10 used below. For example,
        ' TotalDeProdutos is index 7 and TaxaDeExecussao is index 10.
        CAMPOS80 = campos1_80 & campos2_80 & campos3_80

        Dim where80 As String = "CodigoInventario = ?"
        Dim NomeTabela80 As String = "tb03Inventarios"
        Dim sql_commad80 = "SELECT " & CAMPOS80 & " FROM " & NomeTabela80 & " where " & where80 & ""
        cmd80.CommandText = sql_commad80
        cmd80.CommandType = CommandType.Text
        cmd80.Connection = pgcn80
        cmd80.Parameters.AddWithValue("@CodigoInventario", If(IdProcessamento50, ""))

        Try
        sql80 = cmd80.ExecuteReader()

        ' If no row matches, Read returns False and the indexed reads below throw. The Finally
        ' block still closes the connection.
        sql80.Read()

        Vigentes80 = New Inventario(String_de_conexao_local80)
        Vigentes80.CodigoInventario = sql80(0)
        Vigentes80.Descricao = sql80(1)
        Vigentes80.DataRegisto = sql80(2)
        Vigentes80.Username = sql80(3)
        Vigentes80.AnoFiscal = sql80(4)
        Vigentes80.CodigoMes = sql80(5)
        Vigentes80.Historico = sql80(6)
        Vigentes80.TotalProdutos = sql80(7)
        Vigentes80.TotalErros = sql80(8)
        ' The database Boolean is assigned straight to the property. See the True/False note
        ' above.
        Vigentes80.Confirmado = sql80(9)
        Vigentes80.TaxaExecussao = sql80(10)
        Finally
            ' Closing in Finally releases the connection even when a read or a conversion fails.
            pgcn80.Close()
        End Try
        Return Vigentes80
    End Function

    ''' <summary>
    ''' Collects every inventory code, then loads each full header through
    ''' BUSCAR_UM_PROCESSAMENTO_SALARIAL23. A table of n rows costs one listing query plus n
    ''' lookups.
    ''' </summary>
    Function LISTAR23(ByVal ColectarINSS50 As Boolean) As List(Of Inventario)

        Dim campos1_80 As String

        Dim Processamento80 As Inventario
        Dim pgcn80 As New OleDb.OleDbConnection
        Dim sql80 As OleDb.OleDbDataReader
        Dim cmd80 As New OleDb.OleDbCommand
        Dim Processamento_String80 As String
        Dim sql_commad80 As String
        Dim lst80 As List(Of Inventario)
        Dim i80 As Integer

        pgcn80.ConnectionString = String_de_conexao_local80
        pgcn80.Open()
        campos1_80 = "CodigoInventario"

        Dim where80 As String = ""
        ' where80 is empty, so every row of tb03Inventarios is listed in the order the database
        ' returns them.
        sql_commad80 = "SELECT " & campos1_80 & " FROM tb03Inventarios" & where80 & ""


        cmd80.CommandText = sql_commad80
        cmd80.CommandType = CommandType.Text
        cmd80.Connection = pgcn80

        sql80 = cmd80.ExecuteReader()


        lst80 = New List(Of Inventario)
        i80 = 1

        While sql80.Read

            Processamento_String80 = sql80.GetString(0)

            Processamento80 = New Inventario(String_de_conexao_local80)
            ' Each lookup opens its own second connection while this reader is still open on the
            ' first one.
            Processamento80 = BUSCAR_UM_PROCESSAMENTO_SALARIAL23(Processamento_String80, ColectarINSS50)
            lst80.Add(Processamento80)

        End While

        pgcn80.Close()
        Return lst80
    End Function


    ''' <summary>
    ''' Writes totals, error count and rate for one inventory and marks it confirmed. Returns True
    ''' only when exactly one row was updated.
    ''' </summary>
    Public Function ACTUALIZAR_CONFIRMANDO(ByVal IdInvent50 As String, ByVal TotalProdutos50 As Integer, ByVal TotalProcessados50 As Integer) As Boolean

        Dim Actulizar80 As Boolean = True

        Dim conua80 As Boolean = True

        Dim SQL_update_comd80, SQL_where80, SQL_up_campos80 As String

        Dim pgcn80 As New OleDb.OleDbConnection
        Dim cmd80 As New OleDb.OleDbCommand
        Dim sql_command80, NomeCampos80 As String


        Dim dr80 As OleDb.OleDbDataReader
        Dim RowCounts80 As Integer

        Dim ConfirmouAlerta80 As Boolean


        pgcn80.ConnectionString = String_de_conexao_local80
        pgcn80.Open()

        ' Errors are the products not processed: 40 total with 30 processed gives 10 errors.
        Dim Erro80 As Integer = TotalProdutos50 - TotalProcessados50

        Dim TaxaExecussao80, TAxaAproximado As Double
        TaxaExecussao80 = 0


        Try
            ' With TotalProdutos50 = 0 this Double division does not throw, so it is skipped
            ' and the rate stays 0.
            If TotalProdutos50 <> 0 Then TaxaExecussao80 = (TotalProcessados50 / TotalProdutos50) * 100
        Catch ex As Exception

        End Try


        Dim Funcionario50 As Funcionario
        Funcionario50 = New Funcionario(String_de_conexao_local80)


        ' With 40 total and 30 processed this writes TotalDeErros = 10 and TaxaDeExecussao = '75'.
        ' A fractional rate such as 66.666… is turned into text by the current culture before
        ' being quoted.
        SQL_up_campos80 = "TotalDeProdutos = " & TotalProdutos50 & ", TotalDeErros = " & Erro80 & ",TaxaDeExecussao = '" & TaxaExecussao80 & "', Confirmado = True"
        SQL_where80 = " WHERE CodigoInventario = ?"

        Dim campos80(0) As String
        campos80(0) = "UPDATE tb03Inventarios SET " & SQL_up_campos80 & "" & SQL_where80 & ""


        SQL_update_comd80 = String.Concat(campos80)

        cmd80.CommandText = SQL_update_comd80
        cmd80.CommandType = CommandType.Text
        cmd80.Connection = pgcn80
        cmd80.Parameters.AddWithValue("@CodigoInventario", If(IdInvent50, ""))

        ' ExecuteReader runs the UPDATE, and RecordsAffected on the returned reader gives the
        ' count of changed rows.
        dr80 = cmd80.ExecuteReader()

        RowCounts80 = dr80.RecordsAffected

        pgcn80.Close()


        ' Zero rows (unknown code) or more than one row (duplicate codes) both yield False,
        ' although the update has already been applied.
        If RowCounts80 = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Same calculation and SQL as ACTUALIZAR_CONFIRMANDO, but Confirmado is left as it is, so an
    ''' inventory can be refreshed without being confirmed.
    ''' </summary>
    Function ACTUALIZAR_SO_ESTATISTICA(ByVal IdInvent50 As String, ByVal TotalProdutos50 As Integer, ByVal TotalProcessados50 As Integer) As Boolean
        Dim Actulizar80 As Boolean = True

        Dim conua80 As Boolean = True


        Dim SQL_update_comd80, SQL_where80, SQL_up_campos80 As String
        Dim pgcn80 As New OleDb.OleDbConnection
        Dim cmd80 As New OleDb.OleDbCommand
        Dim sql_command80, NomeCampos80 As String


        Dim dr80 As OleDb.OleDbDataReader
        Dim RowCounts80 As Integer

        Dim ConfirmouAlerta80 As Boolean


        pgcn80.ConnectionString = String_de_conexao_local80
        pgcn80.Open()

        Dim Erro80 As Integer = TotalProdutos50 - TotalProcessados50

        Dim TaxaExecussao80, TAxaAproximado As Double
        TaxaExecussao80 = 0


        Try
            ' Skipping the division when the total is 0 leaves the rate at 0. For example, 0
            ' processed of 0 products stores '0'.
            If TotalProdutos50 <> 0 Then TaxaExecussao80 = (TotalProcessados50 / TotalProdutos50) * 100
        Catch ex As Exception

        End Try


        Dim Funcionario50 As Funcionario
        Funcionario50 = New Funcionario(String_de_conexao_local80)


        ' Identical to the confirming update except that the Confirmado = True assignment is
        ' absent.
        SQL_up_campos80 = "TotalDeProdutos = " & TotalProdutos50 & ", TotalDeErros = " & Erro80 & ",TaxaDeExecussao = '" & TaxaExecussao80 & "'"
        SQL_where80 = " WHERE CodigoInventario = ?"

        Dim campos80(0) As String
        campos80(0) = "UPDATE tb03Inventarios SET " & SQL_up_campos80 & "" & SQL_where80 & ""


        SQL_update_comd80 = String.Concat(campos80)

        cmd80.CommandText = SQL_update_comd80
        cmd80.CommandType = CommandType.Text
        cmd80.Connection = pgcn80
        cmd80.Parameters.AddWithValue("@CodigoInventario", If(IdInvent50, ""))

        dr80 = cmd80.ExecuteReader()

        RowCounts80 = dr80.RecordsAffected

        pgcn80.Close()


        ' True only when exactly one row matched the code.
        If RowCounts80 = 1 Then
            Return True
        Else
            Return False
        End If


    End Function


    ''' <summary>
    ''' Deletes the header row with the given code. Returns True only when exactly one row was
    ''' removed, and False when the code is unknown or matches several rows.
    ''' </summary>
    Function EXCLUIRDEFINITIVAMENTE(ByVal CodigoProcessamento50 As String) As Boolean
        Dim sql_commad80 As String
        Dim pgcn80 As New OleDb.OleDbConnection
        Dim dr80 As OleDb.OleDbDataReader
        Dim cmd80 As New OleDb.OleDbCommand
        Dim RowCounts80 As Integer

        pgcn80.ConnectionString = String_de_conexao_local80
        pgcn80.Open()

        sql_commad80 = "DELETE FROM tb03Inventarios WHERE CodigoInventario = ?"
        cmd80.CommandText = sql_commad80
        cmd80.CommandType = CommandType.Text
        cmd80.Connection = pgcn80
        cmd80.Parameters.AddWithValue("@CodigoInventario", If(CodigoProcessamento50, ""))
        ' The DELETE runs through ExecuteReader so that RecordsAffected can be read from the
        ' reader.
        dr80 = cmd80.ExecuteReader()

        RowCounts80 = dr80.RecordsAffected

        pgcn80.Close()

        If RowCounts80 = 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Counts headers whose Confirmado flag is still false, meaning ADICIONAR23 created them and
    ''' ACTUALIZAR_CONFIRMANDO has not yet confirmed them.
    ''' </summary>
    Function QUANTOS_INVENTARIOS_NAO_CONFIRMADOS_EXISTEM() As Integer


        Dim sql_commad80 As String
        Dim pgcn80 As New OleDb.OleDbConnection
        Dim dr80 As OleDb.OleDbDataReader
        Dim cmd80 As New OleDb.OleDbCommand

        pgcn80.ConnectionString = String_de_conexao_local80
        pgcn80.Open()


        Dim where80 = " where Confirmado = False"
        sql_commad80 = "SELECT COUNT(CodigoInventario) FROM tb03Inventarios" & where80 & ""
        cmd80.CommandText = sql_commad80
        cmd80.CommandType = CommandType.Text
        cmd80.Connection = pgcn80

        dr80 = cmd80.ExecuteReader()

        Dim anos80 As List(Of String) = New List(Of String)

        ' COUNT always returns exactly one row, so this Read yields a row even when the count is
        ' 0.
        dr80.Read()

        ' The count arrives as an Object and is converted to Integer on assignment.
        Dim Total_Nao_Confirmado80 As Integer = dr80(0)

        pgcn80.Close()

        Return Total_Nao_Confirmado80
    End Function

    ''' <summary>
    ''' Returns the Descricao of every row in tb02ProcessamentoSalarial for the given fiscal year,
    ''' in reader order. A year with no rows gives an empty list.
    ''' </summary>
    Function LISTAR_NOMES(ByVal AnoEconomico50 As Integer) As List(Of String)

        Dim campos1_80 As String

        Dim pgcn80 As New OleDb.OleDbConnection
        Dim sql80 As OleDb.OleDbDataReader
        Dim cmd80 As New OleDb.OleDbCommand
        Dim Processamento_String80 As String
        Dim sql_commad80 As String
        Dim lst80 As List(Of String)
        Dim i80 As Integer

        pgcn80.ConnectionString = String_de_conexao_local80
        pgcn80.Open()
        campos1_80 = "Descricao"

        ' The year is an Integer, so it is concatenated into the WHERE clause as a bare number
        ' instead of being passed as a ? parameter.
        Dim where80 As String = " where AnoFiscal = " & AnoEconomico50 & ""
        sql_commad80 = "SELECT " & campos1_80 & " FROM tb02ProcessamentoSalarial" & where80 & ""


        cmd80.CommandText = sql_commad80
        cmd80.CommandType = CommandType.Text
        cmd80.Connection = pgcn80

        sql80 = cmd80.ExecuteReader()


        lst80 = New List(Of String)
        i80 = 1

        While sql80.Read

            ' GetString requires the column to hold text. A row with a null Descricao would throw
            ' here.
            Processamento_String80 = sql80.GetString(0)


            lst80.Add(Processamento_String80)

        End While


        pgcn80.Close()
        Return lst80
    End Function




End Class
