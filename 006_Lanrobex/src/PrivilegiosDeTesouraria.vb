''' <summary>
''' Loads and saves a user's treasury privilege flags, which are stored in columns C01 to C06 of
''' Usuarios and matched by Username. BUSCAR_POR_USERNAME fills a new instance from the first
''' matching row and then derives A00_RH_FULL from four of the flags. ACTUALIZAR writes all six
''' columns and reports success only when exactly one row changed. Each method opens its own
''' connection with the string given at construction.
''' </summary>
Public Class PrivilegiosDeTesouraria
    Public Property A01_Registar As Boolean
    Public Property A02_Exposicao5 As Boolean
    Public Property A03_Exposicao As Boolean
    Public Property A04_Ver_relatorio As Boolean
    Public Property A05_Opcoes_avancadas As Boolean
    Public Property A06_Exposicao2 As Boolean
    Public Property A00_RH_FULL As Boolean
    Public Property A00_NONE As Boolean

    Private Property String_de_conexao_local80 As String
    Public Sub New(String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    Public Function BUSCAR_POR_USERNAME(Username50 As String) As PrivilegiosDeTesouraria
        Dim Sql_text, Sql_columns As String
        Dim Conexao10 As New OleDb.OleDbConnection
        Dim OleComando10 As New OleDb.OleDbCommand

        Conexao10.ConnectionString = String_de_conexao_local80
        Conexao10.Open()
        Sql_columns = "C01, C02, C03, C04, C05, C06"
        Sql_text = "SELECT " & Sql_columns & " FROM Usuarios WHERE Username = ?"

        OleComando10.CommandText = Sql_text
        OleComando10.CommandType = CommandType.Text
        OleComando10.Connection = Conexao10
        OleComando10.Parameters.AddWithValue("?", If(Username50, String.Empty))

        Dim Ler10Leitor As OleDb.OleDbDataReader = OleComando10.ExecuteReader
        ' Only the first matching row is read. If no user matches, every flag stays False.
        Dim Tem_registo As Boolean = Ler10Leitor.Read()

        Dim Privi As New PrivilegiosDeTesouraria(String_de_conexao_local80)

        If Tem_registo Then
            ' Columns do not map to properties in order: C01 goes to A05, C02 to A01, C03 to A04,
            ' C04 to A02, C05 to A03, and C06 to A06.
            Privi.A05_Opcoes_avancadas = Ler10Leitor.GetBoolean(0) : Privi.A01_Registar = Ler10Leitor.GetBoolean(1)
            Privi.A04_Ver_relatorio = Ler10Leitor.GetBoolean(2)
            Privi.A02_Exposicao5 = Ler10Leitor.GetBoolean(3) : Privi.A03_Exposicao = Ler10Leitor.GetBoolean(4)
            Privi.A06_Exposicao2 = Ler10Leitor.GetBoolean(5)
        End If

        Conexao10.Close()

        ' A00_RH_FULL is true only when Registar, Exposicao5, Exposicao and Ver_relatorio are all
        ' true. A05 and A06 play no part in it.
        Privi.A00_RH_FULL = Privi.A01_Registar And Privi.A02_Exposicao5 And Privi.A03_Exposicao And Privi.A04_Ver_relatorio

        Return Privi
    End Function
    Public Function ACTUALIZAR(Username50 As String, A1_Admin50 As Boolean, A2_Registar50 As Boolean, A3_Relarios50 As Boolean, _
A4 As Boolean, A5 As Boolean, A6 As Boolean) As Boolean
        Dim ATUALIZADO As Boolean = False
        Dim Sql_text, Sql_columns_and_values, Sql_Entre_valores As String
        Dim Conexao10 As New OleDb.OleDbConnection
        Dim OleComando10 As New OleDb.OleDbCommand

        Conexao10.ConnectionString = String_de_conexao_local80
        Conexao10.Open()

        ' Arguments are written by position, so A1_Admin50 lands in C01, which the read method
        ' loads into A05_Opcoes_avancadas, and A2 lands in C02, which loads into A01_Registar.
        Sql_Entre_valores = "C01 = " & A1_Admin50 & ", C02 = " & A2_Registar50 & ", C03 = " & A3_Relarios50 & ", C04 = " & A4 & ", C05 = " & A5 & ","
        Dim Sql_columns4 As String = "C06 = " & A6 & ""
        Sql_columns_and_values = Sql_Entre_valores & Sql_columns4

        Sql_text = "UPDATE Usuarios SET " & Sql_columns_and_values & " WHERE Username = ?"

        OleComando10.CommandText = Sql_text
        OleComando10.CommandType = CommandType.Text
        OleComando10.Connection = Conexao10
        OleComando10.Parameters.AddWithValue("?", If(Username50, String.Empty))

        Dim OleLeitor10 As OleDb.OleDbDataReader = OleComando10.ExecuteReader
        Dim Numero_Reg_actualizados As Integer = OleLeitor10.RecordsAffected

        ' Zero rows (an unknown user) and several rows (a duplicate username) both return False,
        ' even though in the second case the rows were still changed.
        If Numero_Reg_actualizados = 1 Then
            ATUALIZADO = True
        End If
        Conexao10.Close()
        Return ATUALIZADO
    End Function
End Class
