' Reads and writes named settings kept as Nome/Valor rows in the VariaveisDeSistema table of an
' Access database file in the application's startup folder, opened through the ACE OLE DB
' provider. Each shared function builds its own connection string from Application.StartupPath,
' opens a fresh connection, runs a single command and closes the connection before returning. No
' connection or other state is shared between calls, so they can be made in any order. The two
' update functions report success only when exactly one row changed, and the two lookups return
' the Valor of the row whose Nome matches.
Imports System.Data.OleDb
Public Class Aplicacao
    ''' <summary>
    ''' Returns True only when exactly one row has the given Nome. A missing name (0 rows) gives
    ''' False, and so does a duplicated name (2 rows), even though both duplicate rows have already
    ''' been updated by then.
    ''' </summary>
    Public Shared Function ACTUALIZAR_UMA_VARIAVEL_STRING_DO_SISTEMA(ByVal Nome_da_Variavel50 As String, ByVal Valor50 As String) As Boolean
        Dim Path1 As String = Application.StartupPath & "/TorvalorSystem.accdb"

        Dim Provedor_e_path As String = "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & Path1 & "'"

        Dim Conexao_2 As New OleDb.OleDbConnection
        Dim Comando_2 As New OleDb.OleDbCommand
        Conexao_2.ConnectionString = Provedor_e_path
        Conexao_2.Open()

        Dim Comando_Update As String

        Comando_Update = "UPDATE VariaveisDeSistema SET Valor = ? WHERE Nome = ?"

        Comando_2.CommandText = Comando_Update
        Comando_2.CommandType = CommandType.Text
        Comando_2.Connection = Conexao_2
        ' OLE DB binds "?" placeholders by position, not by name, so Valor must be added before
        ' Nome to match SET Valor = ? WHERE Nome = ?. Appending "" turns a Nothing argument into
        ' an empty string.
        Comando_2.Parameters.AddWithValue("?", Valor50 & "")
        Comando_2.Parameters.AddWithValue("?", Nome_da_Variavel50 & "")

        Dim Numero_de_resultados_afectados As Integer
        Try
            Dim Leitor_3 As OleDb.OleDbDataReader
            Leitor_3 = Comando_2.ExecuteReader()
            ' RecordsAffected is the count of rows the UPDATE changed; one matching row gives 1,
            ' and the check below then returns True.
            Numero_de_resultados_afectados = Leitor_3.RecordsAffected
        Finally
            Conexao_2.Close()
        End Try

        If Numero_de_resultados_afectados = 1 Then
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Runs the same update as the string version but accepts any object. CStr(Valor50 &amp; "")
    ''' turns it into text, so the number 42 is stored as "42" and Nothing is stored as "".
    ''' </summary>
    Public Shared Function ACTUALIZAR_UMA_VARIAVEL_BIG_STRING_DO_SISTEMA(ByVal Nome_da_Variavel50 As String, ByVal Valor50 As Object) As Boolean
        Dim Path1 As String = Application.StartupPath & "/TorvalorSystem.accdb"

        Dim Provedor_e_path As String = "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & Path1 & "'"

        Dim Conexao_2 As New OleDb.OleDbConnection
        Dim Comando_2 As New OleDb.OleDbCommand
        Conexao_2.ConnectionString = Provedor_e_path
        Conexao_2.Open()

        Dim Comando_Update As String

        Comando_Update = "UPDATE VariaveisDeSistema SET Valor = ? WHERE Nome = ?"

        Comando_2.CommandText = Comando_Update
        Comando_2.CommandType = CommandType.Text
        Comando_2.Connection = Conexao_2
        Comando_2.Parameters.AddWithValue("?", CStr(Valor50 & ""))
        Comando_2.Parameters.AddWithValue("?", Nome_da_Variavel50 & "")

        Dim Leitor_3 As OleDb.OleDbDataReader
        Leitor_3 = Comando_2.ExecuteReader()
        Dim Numero_de_resultados_afectados As Integer = Leitor_3.RecordsAffected

        Conexao_2.Close()

        If Numero_de_resultados_afectados = 1 Then
            Return True
        End If

        Return False
    End Function
    Public Shared Function BUSCAR_VALOR_DE_UMA_VARIAVEL_DO_SISTEMA1(ByVal Nome_da_Variavel50 As String) As String
        Dim Path1 As String = Application.StartupPath & "/TorvalorSystem.accdb"

        Dim Provedor_e_path As String = "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & Path1 & "'"

        Dim Conexao_2 As New OleDb.OleDbConnection
        Dim Comando_2 As New OleDb.OleDbCommand
        Conexao_2.ConnectionString = Provedor_e_path
        Conexao_2.Open()

        Dim Comando_Buscando As String

        Comando_Buscando = "SELECT Valor FROM VariaveisDeSistema WHERE Nome = ?"
        Comando_2.CommandText = Comando_Buscando
        Comando_2.CommandType = CommandType.Text
        Comando_2.Connection = Conexao_2
        Comando_2.Parameters.AddWithValue("?", Nome_da_Variavel50 & "")

        Dim Valor_da_variavel As String
        Try
            Dim Leitor_3 As OleDb.OleDbDataReader
            Leitor_3 = Comando_2.ExecuteReader()
            ' No matching row, or a null Valor, reads as an empty string.
            Valor_da_variavel = ""
            ' AndAlso skips IsDBNull when Read finds no row. GetString(0) requires the column to
            ' hold text.
            If Leitor_3.Read() AndAlso Not Leitor_3.IsDBNull(0) Then Valor_da_variavel = Leitor_3.GetString(0)
        Finally
            Conexao_2.Close()
        End Try

        Return Valor_da_variavel
    End Function
    ''' <summary>
    ''' Has no declared return type, so it returns Object: the raw Valor of the row named
    ''' "MyNsabiYeto" when E_a_Publica50 is True, otherwise of the row named "MyNsabi". The name is
    ''' one of two fixed literals placed straight into the SQL text.
    ''' </summary>
    Public Shared Function BUSCAR_NSABIYA_MONO(ByVal E_a_Publica50 As Boolean)

        Dim Path1 As String = Application.StartupPath & "/TorvalorSystem.accdb"

        Dim Provedor_e_path As String = "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & Path1 & "'"

        Dim Conexao_2 As New OleDb.OleDbConnection
        Dim Comando_2 As New OleDb.OleDbCommand
        Conexao_2.ConnectionString = Provedor_e_path
        Conexao_2.Open()
        Dim Nome_da_Variavel50 = "MyNsabi"
        If E_a_Publica50 = True Then
            Nome_da_Variavel50 = "MyNsabiYeto"
        End If
        Dim Comando_Buscando As String

        Comando_Buscando = "SELECT Valor FROM VariaveisDeSistema WHERE Nome = '" & Nome_da_Variavel50 & "'"
        Comando_2.CommandText = Comando_Buscando
        Comando_2.CommandType = CommandType.Text
        Comando_2.Connection = Conexao_2

        Dim Leitor_3 As OleDb.OleDbDataReader
        Leitor_3 = Comando_2.ExecuteReader()
        Leitor_3.Read()
        Dim Valor_da_variavel

        ' Indexing column 0 needs a current row; when no row matches, Read returned False and this
        ' line throws. A null Valor comes back as DBNull.Value.
        Valor_da_variavel = Leitor_3(0)

        Conexao_2.Close()
        Return Valor_da_variavel
    End Function


End Class
