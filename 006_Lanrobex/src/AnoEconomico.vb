' Manages the economic-year table tb00AnoEconomico through OleDb, opening a new connection in each
' method from the connection string given to the constructor. Adding a year inserts the row and
' then makes it the only default: DESPADRONIZAR_TODOS_ANOS clears Padrao on all rows, then
' ACTUALIZAR_ANO_COMO_PADRAO1 sets it on the new year. Deleting only marks a row Excluido. The
' listing methods hide marked rows, but lookups, counts and the default search still see them.
' Read methods return new AnoEconomico instances that carry the same connection string, so those
' instances can call the other methods.
Imports System.Data.OleDb
Imports Torvalor
Imports System

Public Class AnoEconomico

    Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Public Property AnoEc As String
    Property Designacao As String
    Public Property Eh_Padrao As Boolean


    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' Inserts a year and makes it the default. When the argument is omitted,
    ''' Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO supplies a number from the AnoEconomico column.
    ''' Nothing for Int32 is 0, so passing 0 takes that same path. The designation is the year as
    ''' text, so 2025 inserts (2025, '2025', True). The method returns the year it used.
    ''' </summary>
    Function ADICIONAR23(Optional Ano_Economico50 As Int32 = Nothing) As Int32
        Dim AnoEconomico As Int32 = Nothing

        If Ano_Economico50 = Nothing Then
            AnoEconomico = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb00AnoEconomico", "AnoEconomico")
        Else
            AnoEconomico = Ano_Economico50
        End If

        Dim C As New OleDbConnection,
            CM As New OleDbCommand

        C.ConnectionString = String_de_conexao_local80
        C.Open()

        Dim Colunas_inseridas, Valores_a_serem_inseridos As String
        Dim Comando_sql As String

        Colunas_inseridas = "AnoEconomico, Designacao, Padrao"
        Valores_a_serem_inseridos = "" & AnoEconomico & ", " & "'" & AnoEconomico.ToString & "'" & ", True"
        Comando_sql = "INSERT INTO tb00AnoEconomico (" & Colunas_inseridas & ") VALUES (" & Valores_a_serem_inseridos & ")"

        CM.CommandText = Comando_sql
        CM.CommandType = CommandType.Text
        CM.Connection = C

        Dim R As OleDbDataReader = CM.ExecuteReader
        C.Close()

        ' The row was inserted with Padrao True, but this call first clears every other default,
        ' so the new year is the only one left.
        ACTUALIZAR_ANO_COMO_PADRAO1(AnoEconomico)
        Return AnoEconomico
    End Function

    ''' <summary>
    ''' Changes only the Designacao of the given year and stores a null designation as an empty
    ''' string. It returns True only when exactly one row changed, so a missing year or a duplicated
    ''' year gives False.
    ''' </summary>
    Function ACTUALIZAR(Ano50 As Int32, Designacao50 As String) As Boolean
        Dim C As New OleDbConnection,
                  CM As New OleDbCommand

        C.ConnectionString = String_de_conexao_local80
        C.Open()

        Dim Comando_sql As String

        Comando_sql = "UPDATE tb00AnoEconomico SET Designacao = ? WHERE AnoEconomico = " & Ano50 & ""


        CM.CommandText = Comando_sql
        ' OleDb binds ? placeholders by position, so the parameter name does not have to match
        ' anything in the SQL.
        CM.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))
        CM.CommandType = CommandType.Text
        CM.Connection = C

        Dim R As OleDbDataReader = CM.ExecuteReader
        Dim TotarResults = R.RecordsAffected
        C.Close()

        If TotarResults = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Sets the default in two steps on two connections: first it clears Padrao on every row, then
    ''' it sets it on the rows for Ano50. If Ano50 has no row, no year is left as default.
    ''' </summary>
    Sub ACTUALIZAR_ANO_COMO_PADRAO1(Ano50 As Int32)
        DESPADRONIZAR_TODOS_ANOS()

        Dim C As New OleDbConnection,
                  CM As New OleDbCommand

        C.ConnectionString = String_de_conexao_local80
        C.Open()

        Dim Comando_sql As String

        Comando_sql = "UPDATE tb00AnoEconomico SET Padrao = True WHERE AnoEconomico = " & Ano50 & ""


        CM.CommandText = Comando_sql
        CM.CommandType = CommandType.Text
        CM.Connection = C

        Dim R As OleDbDataReader = CM.ExecuteReader
        C.Close()

    End Sub


    ''' <summary>
    ''' Marks the year Excluido instead of deleting it. The LISTAR methods stop returning it, while
    ''' BUSCAR_UM_ANO, ESTE_ANO_ECONOMICO_EXISTE and the counts still see it. A marked year that was
    ''' the default stays the default. Returns True only when exactly one row changed.
    ''' </summary>
    Function EXCLUIR(Ano_Economico50 As Int32) As Boolean
        Dim C As New OleDbConnection,
            CM As New OleDbCommand

        C.ConnectionString = String_de_conexao_local80
        C.Open()

        Dim Condicao1, Comando_sql As String
        Condicao1 = " WHERE AnoEconomico = " & Ano_Economico50 & ""
        Comando_sql = "UPDATE tb00AnoEconomico SET Excluido = True" & Condicao1 & ""

        CM.CommandText = Comando_sql
        CM.CommandType = CommandType.Text
        CM.Connection = C

        Dim R As OleDbDataReader = CM.ExecuteReader
        Dim TotarResults = R.RecordsAffected
        C.Close()

        If TotarResults = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub DESPADRONIZAR_TODOS_ANOS()
        Dim C As New OleDbConnection,
                 CM As New OleDbCommand
        C.ConnectionString = String_de_conexao_local80
        C.Open()

        ' There is no WHERE clause, so every row loses the flag, marked rows included.
        Dim Comando_sql As String = "UPDATE tb00AnoEconomico SET Padrao = False"
        CM.CommandText = Comando_sql
        CM.CommandType = CommandType.Text
        CM.Connection = C

        Dim R As OleDbDataReader = CM.ExecuteReader
        C.Close()
    End Sub

    ''' <summary>
    ''' Loads one year by number into a new instance that shares the connection string.
    ''' </summary>
    Public Function BUSCAR_UM_ANO(Ano50 As Integer) As AnoEconomico
        Dim C As New OleDbConnection,
           CM As New OleDbCommand

        C.ConnectionString = String_de_conexao_local80
        C.Open()

        Dim Comando_sql As String
        Comando_sql = "SELECT AnoEconomico, Designacao, Padrao FROM tb00AnoEconomico  WHERE AnoEconomico = " & Ano50 & ""
        Comando_sql = "" & Comando_sql & ""

        CM.CommandText = Comando_sql
        CM.CommandType = CommandType.Text
        CM.Connection = C

        Dim R As OleDbDataReader = CM.ExecuteReader

        ' If no row matches, Read returns False and the Get calls below throw. A null Designacao
        ' also makes GetString throw.
        R.Read()

        Dim A As New AnoEconomico(String_de_conexao_local80)
        A.AnoEc = R.GetInt32(0)
        A.Designacao = R.GetString(1)
        A.Eh_Padrao = R.GetBoolean(2)
        C.Close()
        Return A
    End Function

    ''' <summary>
    ''' Returns the year flagged as default; when several rows have the flag, it takes the first row
    ''' read. When no row is flagged, it inserts the current calendar year as the default through
    ''' ADICIONAR23.
    ''' </summary>
    Function BUSCAR_ANO_PADRAO() As Int32
        If CONTAR_ANOS_PADRAO1() > 0 Then
            ' O ano padrao existe. Nao ha problema nenhum.
            Dim AnoPadrao As Int32

            Dim C As New OleDbConnection,
                     CM As New OleDbCommand

            C.ConnectionString = String_de_conexao_local80
            C.Open()

            Dim Comando_sql As String

            Comando_sql = "SELECT AnoEconomico FROM tb00AnoEconomico WHERE Padrao = True"
            Comando_sql = "" & Comando_sql & ""

            CM.CommandText = Comando_sql
            CM.CommandType = CommandType.Text
            CM.Connection = C

            Dim R As OleDbDataReader = CM.ExecuteReader
            R.Read()
            AnoPadrao = R.GetInt32(0)
            C.Close()

            Return AnoPadrao
        Else
            ' O ano padrao nao existe. Crie o ano padrao!
            ADICIONAR23(Now.Year)
            ' -1 is returned instead of the newly created year, so the caller needs a second call
            ' to obtain it.
            Return -1
        End If

    End Function

    ''' <summary>
    ''' Counts rows with Padrao True, marked rows included. COUNT always yields one row, so an empty
    ''' table gives 0.
    ''' </summary>
    Function CONTAR_ANOS_PADRAO1() As Int32
        Dim C As New OleDbConnection,
                   CM As New OleDbCommand

        C.ConnectionString = String_de_conexao_local80
        C.Open()

        Dim Comando_sql As String

        Comando_sql = "SELECT COUNT(AnoEconomico) FROM tb00AnoEconomico WHERE Padrao = True"

        CM.CommandText = Comando_sql
        CM.CommandType = CommandType.Text
        CM.Connection = C

        Dim R As OleDbDataReader = CM.ExecuteReader
        R.Read()
        Dim Resultado As Int32 = R.Item(0)
        C.Close()

        Return Resultado
    End Function

    ''' <summary>
    ''' True when at least one row has this number, whether or not it is marked Excluido.
    ''' </summary>
    Function ESTE_ANO_ECONOMICO_EXISTE(AnoEconomico80 As Int32) As Boolean
        Dim C As New OleDbConnection,
            CM As New OleDbCommand

        C.ConnectionString = String_de_conexao_local80
        C.Open()

        Dim condicao As String = " WHERE AnoEconomico = " & AnoEconomico80 & ""

        Dim Comando_sql As String

        Comando_sql = "SELECT COUNT(AnoEconomico) FROM tb00AnoEconomico" & condicao & ""

        CM.CommandText = Comando_sql
        CM.CommandType = CommandType.Text
        CM.Connection = C

        Dim R As OleDbDataReader = CM.ExecuteReader
        R.Read()
        Dim Resultado As Int32 = R.Item(0)
        C.Close()

        Return Resultado >= 1
    End Function

    ''' <summary>
    ''' Counts every row, including those marked Excluido, so the result can exceed the length of
    ''' LISTAR_anos_economicos.
    ''' </summary>
    Public Function CONTAR_TODOS_ANOS() As Int32
        Dim C As New OleDbConnection,
                   CM As New OleDbCommand

        C.ConnectionString = String_de_conexao_local80
        C.Open()

        Dim Comando_sql As String

        Comando_sql = "SELECT COUNT(AnoEconomico) FROM tb00AnoEconomico"

        CM.CommandText = Comando_sql
        CM.CommandType = CommandType.Text
        CM.Connection = C

        Dim R As OleDbDataReader = CM.ExecuteReader
        R.Read()
        Dim Resultado As Int32 = R.Item(0)
        C.Close()

        Return Resultado
    End Function

    ''' <summary>
    ''' Returns the unmarked years in ascending order, each as a new instance; an empty table gives
    ''' an empty list.
    ''' </summary>
    Public Function LISTAR_anos_economicos() As List(Of AnoEconomico)
        Dim C As New OleDbConnection,
        CM As New OleDbCommand

        C.ConnectionString = String_de_conexao_local80
        C.Open()
        Dim Comando_sql As String

        Comando_sql = "SELECT AnoEconomico, Designacao, Padrao FROM tb00AnoEconomico where Excluido = False ORDER BY AnoEconomico"
        Comando_sql = "" & Comando_sql & ""
        CM.CommandText = Comando_sql
        CM.CommandType = CommandType.Text
        CM.Connection = C

        Dim R As OleDbDataReader = CM.ExecuteReader
        Dim Lista_a_retornanr As New List(Of AnoEconomico)
        While R.Read
            Dim A As New AnoEconomico(String_de_conexao_local80)
            A.AnoEc = R.GetInt32(0)
            A.Designacao = R.GetString(1)
            A.Eh_Padrao = R.GetBoolean(2)
            Lista_a_retornanr.Add(A)
        End While
        C.Close()
        Return Lista_a_retornanr
    End Function

    ''' <summary>
    ''' Matches the text anywhere in Designacao. For example, "20" becomes "%20%" and matches both
    ''' "2020" and "2024". An empty or null argument becomes "%%", which matches every non-null
    ''' Designacao.
    ''' </summary>
    Public Function LISTAR_anos_economicos_por_designacao(ByVal Nome_do_Banco50 As String) As List(Of AnoEconomico)
        Dim C As New OleDbConnection,
        CM As New OleDbCommand

        C.ConnectionString = String_de_conexao_local80
        C.Open()
        Dim Comando_sql As String

        Comando_sql = "SELECT AnoEconomico, Designacao, Padrao FROM tb00AnoEconomico where Excluido = False and Designacao LIKE ? ORDER BY AnoEconomico"
        Comando_sql = "" & Comando_sql & ""
        CM.CommandText = Comando_sql
        CM.Parameters.AddWithValue("@Designacao", "%" & Nome_do_Banco50 & "%")
        CM.CommandType = CommandType.Text
        CM.Connection = C

        Dim R As OleDbDataReader = CM.ExecuteReader
        Dim Lista_a_retornanr As New List(Of AnoEconomico)
        While R.Read
            Dim A As New AnoEconomico(String_de_conexao_local80)
            A.AnoEc = R.GetInt32(0)
            A.Designacao = R.GetString(1)
            A.Eh_Padrao = R.GetBoolean(2)
            Lista_a_retornanr.Add(A)
        End While
        C.Close()
        Return Lista_a_retornanr
    End Function

    ''' <summary>
    ''' Returns the year numbers of unmarked rows in ascending order, not their designations.
    ''' </summary>
    Public Function LISTAR_NOMES() As List(Of Int32)
        Dim C As New OleDbConnection,
        CM As New OleDbCommand

        C.ConnectionString = String_de_conexao_local80
        C.Open()
        Dim Comando_sql As String

        Comando_sql = "SELECT AnoEconomico FROM tb00AnoEconomico where Excluido = False ORDER BY AnoEconomico"
        Comando_sql = "" & Comando_sql & ""
        CM.CommandText = Comando_sql
        CM.CommandType = CommandType.Text
        CM.Connection = C

        Dim R As OleDbDataReader = CM.ExecuteReader
        Dim Lista_a_retornanr As New List(Of Int32)
        While R.Read
            Lista_a_retornanr.Add(R.GetInt32(0))
        End While
        C.Close()
        Return Lista_a_retornanr
    End Function

End Class
