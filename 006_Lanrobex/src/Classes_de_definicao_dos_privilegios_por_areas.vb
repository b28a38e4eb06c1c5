' Loads and saves per-user privilege flags for three areas (third parties, sales and human
' resources), stored as boolean columns of the Usuarios table, with each class owning one group of
' columns. Every class keeps the OLE DB connection string given to its constructor.
' BUSCAR_POR_USERNAME opens a connection, reads that user's columns by position into a new
' instance of the same class and derives summary flags. ACTUALIZAR writes every column of the
' group for one user in a single UPDATE and reports whether exactly one row changed. The instance
' returned by a lookup carries the same connection string, so it can run further lookups or
' updates.
Imports System.Data.OleDb

''' <summary>
''' Holds the three D-column flags for one user plus two values derived from them; the constructor
''' only stores the connection string, and the flags are filled by BUSCAR_POR_USERNAME.
''' </summary>
Public Class PrivilegiosDaTerceiros
    Public Property D01_Gerir_Clientes As Boolean
    Public Property D02_Gerir_Fornecedores As Boolean
    Public Property D03_Gerir_Terceiros_avancado As Boolean

    ''' <summary>
    ''' Summary flags set after reading: D00_VENDA_FULL is True when all three D flags are, and
    ''' D00_NONE is True when none is.
    ''' </summary>
    Public Property D00_VENDA_FULL As Boolean
    Public Property D00_NONE As Boolean

    ''' <summary>
    ''' Connection string shared by both methods; each call opens and closes its own connection with
    ''' it rather than keeping one open between calls.
    ''' </summary>
    Private Property String_de_conexao_local As String

    Public Sub New(String_de_conexao_local50 As String)
        String_de_conexao_local = String_de_conexao_local50
    End Sub


    ''' <summary>
    ''' Returns a new instance rather than filling this one. When no row matches the username, every
    ''' D flag stays False, so D00_VENDA_FULL comes out False and D00_NONE True.
    ''' </summary>
    Public Function BUSCAR_POR_USERNAME(Username50 As String) As PrivilegiosDaTerceiros

        Dim oleDbConnection_1 As New OleDbConnection
        Dim oleDbCommand_1 As New OleDbCommand
        oleDbConnection_1.ConnectionString = String_de_conexao_local
        ' The connection is opened before the Try, so a failed Open never reaches the Finally;
        ' once it is open, the Finally closes it on return or on any exception.
        oleDbConnection_1.Open()
        Dim TERMO, Sql As String

        Try
        TERMO = "D01, D02, D03"
        Sql = "SELECT " & TERMO & " FROM Usuarios WHERE Username = ?"

        oleDbCommand_1.CommandText = Sql
        oleDbCommand_1.CommandType = CommandType.Text
        oleDbCommand_1.Connection = oleDbConnection_1
        ' OLE DB binds the ? placeholder by position, so the parameter name is only a label; a
        ' Nothing username is sent as an empty string.
        oleDbCommand_1.Parameters.AddWithValue("@Username", If(Username50, ""))

        Dim lector_1 As OleDbDataReader = oleDbCommand_1.ExecuteReader()

        Dim Permition_1 As New PrivilegiosDaTerceiros(String_de_conexao_local)
        ' Only the first matching row is read. GetBoolean goes by column index in SELECT order (0
        ' = D01, 1 = D02, 2 = D03) and throws if a column holds NULL.
        If lector_1.Read() Then
        Permition_1.D01_Gerir_Clientes = lector_1.GetBoolean(0)
        Permition_1.D02_Gerir_Fornecedores = lector_1.GetBoolean(1)
        Permition_1.D03_Gerir_Terceiros_avancado = lector_1.GetBoolean(2)
        End If

        Permition_1.D00_VENDA_FULL = Permition_1.D01_Gerir_Clientes _
                                          And Permition_1.D02_Gerir_Fornecedores _
                                          And Permition_1.D03_Gerir_Terceiros_avancado

        ' Example: D01 True, D02 False, D03 False gives D00_VENDA_FULL False and D00_NONE False;
        ' all three False gives D00_NONE True.
        Permition_1.D00_NONE = Not (Permition_1.D01_Gerir_Clientes Or Permition_1.D02_Gerir_Fornecedores Or
                                    Permition_1.D03_Gerir_Terceiros_avancado)
        Return Permition_1
        Finally
            oleDbConnection_1.Close()
        End Try
    End Function
    ''' <summary>
    ''' Overwrites all three D columns for the user at once. Returns True only when the UPDATE
    ''' reports exactly one affected row, so an unknown username (0 rows) or a name shared by
    ''' several rows gives False.
    ''' </summary>
    Public Function ACTUALIZAR(Username50 As String, D1 As Boolean, D2 As Boolean, D3 As Boolean) As Boolean
        ACTUALIZAR = False
        Dim oleDbConnection_1 As New OleDbConnection
        Dim oleDbCommand_1 As New OleDbCommand

        oleDbConnection_1.ConnectionString = String_de_conexao_local
        oleDbConnection_1.Open()

        Dim TERMO_1, Sql, Parte_sql_1, Parte_sql_2 As String

        ' Concatenating a Boolean with & turns it into the text True or False, so D1=True,
        ' D2=False, D3=True yields "D01 = True, D02 = False, D03 = True" in the SET clause; only
        ' the username travels as a parameter.
        Parte_sql_1 = "D01 = " & D1 & ", " & "D02 = " & D2 & ", " & "D03 = " & D3 & ""
        Parte_sql_2 = ""

        TERMO_1 = Parte_sql_1 & Parte_sql_2

        Sql = "UPDATE Usuarios SET " & TERMO_1 & " WHERE Username = ?"
        oleDbCommand_1.CommandText = Sql
        oleDbCommand_1.CommandType = CommandType.Text
        oleDbCommand_1.Connection = oleDbConnection_1
        oleDbCommand_1.Parameters.AddWithValue("@Username", If(Username50, ""))

        ' ExecuteReader runs the UPDATE here, and its RecordsAffected supplies the row count that
        ' decides the result.
        Dim lector_1 As OleDbDataReader = oleDbCommand_1.ExecuteReader()

        Dim NUMERO_DE_LINHAS_AFECTADAS As Integer = lector_1.RecordsAffected
        If NUMERO_DE_LINHAS_AFECTADAS = 1 Then
            ACTUALIZAR = True
        End If
        oleDbConnection_1.Close()
    End Function

End Class

''' <summary>
''' Sales-area flags A01–A14 for one user, read from and written to columns A01–A14 of Usuarios in
''' the same order as the properties.
''' </summary>
Public Class PrivilegiosDaVenda
    Public Property A01_Emitir_VD As Boolean
    Public Property A02_Emitir_FR As Boolean
    Public Property A03_Emitir_FT As Boolean
    Public Property A04_Emitir_RE As Boolean
    Public Property A05_FT_PROFORMA As Boolean
    Public Property A06_Encomendas As Boolean
    Public Property A07_Anular_Venda As Boolean
    Public Property A08_Gerir_Produtos As Boolean
    Public Property A09_Adicionar_Estoque As Boolean
    Public Property A10_Exposicao0 As Boolean
    Public Property A11_Opcoes_avancadas As Boolean
    Public Property A12_Exposicao1 As Boolean
    Public Property A13_Exposicao2 As Boolean
    Public Property A14_Exposicao3 As Boolean

    ''' <summary>
    ''' A00_VENDA_FULL is derived in BUSCAR_POR_USERNAME as the And of all fourteen flags.
    ''' </summary>
    Public Property A00_VENDA_FULL As Boolean
    Public Property A00_NONE As Boolean

    Private Property String_de_conexao_local As String

    Public Sub New(String_de_conexao_local50 As String)
        String_de_conexao_local = String_de_conexao_local50
    End Sub


    ''' <summary>
    ''' Follows the same connection, parameter and Finally flow as the third-party lookup, over
    ''' fourteen columns.
    ''' </summary>
    Public Function BUSCAR_POR_USERNAME(Username50 As String) As PrivilegiosDaVenda

        Dim oleDbConnection_1 As New OleDbConnection
        Dim oleDbCommand_1 As New OleDbCommand
        oleDbConnection_1.ConnectionString = String_de_conexao_local
        oleDbConnection_1.Open()
        Dim TERMO, Sql As String

        Try
        ' The column order here fixes the reader indexes used below: index n holds column A(n+1),
        ' so index 9 is A10 and index 13 is A14.
        TERMO = "A01, A02, A03, A04, A05, A06, A07, A08, A09, A10, A11, A12, A13, A14"
        Sql = "SELECT " & TERMO & " FROM Usuarios WHERE Username = ?"

        oleDbCommand_1.CommandText = Sql
        oleDbCommand_1.CommandType = CommandType.Text
        oleDbCommand_1.Connection = oleDbConnection_1
        oleDbCommand_1.Parameters.AddWithValue("@Username", If(Username50, ""))

        Dim lector_1 As OleDbDataReader = oleDbCommand_1.ExecuteReader()

        Dim Permition_1 As New PrivilegiosDaVenda(String_de_conexao_local)
        ' With no matching row all fourteen flags stay False, so A00_VENDA_FULL also comes out
        ' False.
        If lector_1.Read() Then
        Permition_1.A01_Emitir_VD = lector_1.GetBoolean(0)
        Permition_1.A02_Emitir_FR = lector_1.GetBoolean(1)
        Permition_1.A03_Emitir_FT = lector_1.GetBoolean(2)
        Permition_1.A04_Emitir_RE = lector_1.GetBoolean(3)
        Permition_1.A05_FT_PROFORMA = lector_1.GetBoolean(4)
        Permition_1.A06_Encomendas = lector_1.GetBoolean(5)
        Permition_1.A07_Anular_Venda = lector_1.GetBoolean(6)
        Permition_1.A08_Gerir_Produtos = lector_1.GetBoolean(7)
        Permition_1.A09_Adicionar_Estoque = lector_1.GetBoolean(8)
        Permition_1.A10_Exposicao0 = lector_1.GetBoolean(9)
        Permition_1.A11_Opcoes_avancadas = lector_1.GetBoolean(10)
        Permition_1.A12_Exposicao1 = lector_1.GetBoolean(11)
        Permition_1.A13_Exposicao2 = lector_1.GetBoolean(12)
        Permition_1.A14_Exposicao3 = lector_1.GetBoolean(13)
        End If

        ' A single False among the fourteen makes the summary False; for example, A07 alone unset
        ' gives A00_VENDA_FULL False.
        Permition_1.A00_VENDA_FULL = Permition_1.A01_Emitir_VD _
                                          And Permition_1.A02_Emitir_FR _
                                          And Permition_1.A03_Emitir_FT _
                                          And Permition_1.A04_Emitir_RE _
                                          And Permition_1.A05_FT_PROFORMA _
                                          And Permition_1.A06_Encomendas _
                                          And Permition_1.A07_Anular_Venda _
                                          And Permition_1.A08_Gerir_Produtos _
                                          And Permition_1.A09_Adicionar_Estoque _
                                          And Permition_1.A10_Exposicao0 _
                                          And Permition_1.A11_Opcoes_avancadas _
                                          And Permition_1.A12_Exposicao1 _
                                          And Permition_1.A13_Exposicao2 _
                                          And Permition_1.A14_Exposicao3

        Return Permition_1
        Finally
            oleDbConnection_1.Close()
        End Try
    End Function
    ''' <summary>
    ''' Writes all fourteen columns in one statement and follows the same rule as the third-party
    ''' update: True only when exactly one row was affected.
    ''' </summary>
    Public Function ACTUALIZAR(Username50 As String, A1 As Boolean, A2 As Boolean, A3 As Boolean, A4 As Boolean,
                               A5 As Boolean, A6 As Boolean, A7 As Boolean, A8 As Boolean, A9 As Boolean, A10 As Boolean,
                               A11 As Boolean, A12 As Boolean, A13 As Boolean, A14 As Boolean) As Boolean
        ACTUALIZAR = False
        Dim oleDbConnection_1 As New OleDbConnection
        Dim oleDbCommand_1 As New OleDbCommand

        oleDbConnection_1.ConnectionString = String_de_conexao_local
        oleDbConnection_1.Open()

        Dim TERMO_1, Sql, Parte_sql_1, Parte_sql_2, Parte_sql_3 As String

        ' The SET list is built in three pieces. Each of the first two ends with a bare comma, so
        ' joined they read "...A05 = True,A06 = ...", and the last piece has no trailing comma,
        ' which keeps the list well formed.
        Parte_sql_1 = "A01 = " & A1 & ", " & "A02 = " & A2 & ", " & "A03 = " & A3 & ", " & "A04 = " & A4 & ", " &
                      "A05 = " & A5 & ","
        Parte_sql_2 = "A06 = " & A6 & ", " & "A07 = " & A7 & ", " & "A08 = " & A8 & ", " & "A09 = " & A9 & ", " &
                      "A10 = " & A10 & ","
        Parte_sql_3 = "A11 = " & A11 & ", " & "A12 = " & A12 & ", " & "A13 = " & A13 & ", " & "A14 = " & A14 & ""

        TERMO_1 = Parte_sql_1 & Parte_sql_2 & Parte_sql_3

        Sql = "UPDATE Usuarios SET " & TERMO_1 & " WHERE Username = ?"
        oleDbCommand_1.CommandText = Sql
        oleDbCommand_1.CommandType = CommandType.Text
        oleDbCommand_1.Connection = oleDbConnection_1
        oleDbCommand_1.Parameters.AddWithValue("@Username", If(Username50, ""))

        Dim lector_1 As OleDbDataReader = oleDbCommand_1.ExecuteReader()

        Dim NUMERO_DE_LINHAS_AFECTADAS As Integer = lector_1.RecordsAffected
        If NUMERO_DE_LINHAS_AFECTADAS = 1 Then
            ACTUALIZAR = True
        End If
        oleDbConnection_1.Close()
    End Function

End Class

''' <summary>
''' Human-resources flags for one user; the properties are named A01–A07 but map to columns B01–B07
''' of Usuarios, in that order.
''' </summary>
Public Class PrivilegiosDeRh
    Public Property A01_Gerir_candidatos As Boolean
    Public Property A02_Registar_Funcionarios As Boolean
    Public Property A03_Fazer_chamada As Boolean
    Public Property A04_Opcoes_avancadas As Boolean
    Public Property A05_Processar_salarios As Boolean
    Public Property A06_Gerir_Usuarios As Boolean
    Public Property A07_Exposicao3 As Boolean

    ''' <summary>
    ''' A00_RH_FULL is derived in BUSCAR_POR_USERNAME from A01 through A05 only; A06 and A07 do not
    ''' enter it.
    ''' </summary>
    Public Property A00_RH_FULL As Boolean
    Public Property A00_NONE As Boolean

    Private Property String_de_conexao_local As String

    Public Sub New(String_de_conexao_local50 As String)
        String_de_conexao_local = String_de_conexao_local50
    End Sub


    Public Function BUSCAR_POR_USERNAME(Username50 As String) As PrivilegiosDeRh

        Dim oleDbConnection_1 As New OleDbConnection
        Dim oleDbCommand_1 As New OleDbCommand
        oleDbConnection_1.ConnectionString = String_de_conexao_local
        oleDbConnection_1.Open()
        Dim TERMO, Sql As String

        Try
        ' Reader index 0 reads B01 into A01_Gerir_candidatos, on up to index 6, which reads B07
        ' into A07_Exposicao3.
        TERMO = "B01, B02, B03, B04, B05, B06, B07"
        Sql = "SELECT " & TERMO & " FROM Usuarios WHERE Username = ?"

        oleDbCommand_1.CommandText = Sql
        oleDbCommand_1.CommandType = CommandType.Text
        oleDbCommand_1.Connection = oleDbConnection_1
        oleDbCommand_1.Parameters.AddWithValue("@Username", If(Username50, ""))

        Dim lector_1 As OleDbDataReader = oleDbCommand_1.ExecuteReader()

        Dim Permition_1 As New PrivilegiosDeRh(String_de_conexao_local)
        If lector_1.Read() Then
        Permition_1.A01_Gerir_candidatos = lector_1.GetBoolean(0)
        Permition_1.A02_Registar_Funcionarios = lector_1.GetBoolean(1)
        Permition_1.A03_Fazer_chamada = lector_1.GetBoolean(2)
        Permition_1.A04_Opcoes_avancadas = lector_1.GetBoolean(3)
        Permition_1.A05_Processar_salarios = lector_1.GetBoolean(4)
        Permition_1.A06_Gerir_Usuarios = lector_1.GetBoolean(5)
        Permition_1.A07_Exposicao3 = lector_1.GetBoolean(6)
        End If

        ' Example: A01–A05 True with A06 False still gives A00_RH_FULL True, since only the first
        ' five flags are combined.
        Permition_1.A00_RH_FULL = Permition_1.A01_Gerir_candidatos _
                                          And Permition_1.A02_Registar_Funcionarios _
                                          And Permition_1.A03_Fazer_chamada _
                                          And Permition_1.A04_Opcoes_avancadas _
                                          And Permition_1.A05_Processar_salarios
        Return Permition_1
        Finally
            oleDbConnection_1.Close()
        End Try
    End Function

    ''' <summary>
    ''' Parameters A1–A7 are written to columns B01–B07 respectively; returns True only when exactly
    ''' one row was updated.
    ''' </summary>
    Public Function ACTUALIZAR(Username50 As String, A1 As Boolean, A2 As Boolean, A3 As Boolean, A4 As Boolean, A5 As Boolean,
                               A6 As Boolean, A7 As Boolean) As Boolean
        ACTUALIZAR = False
        Dim oleDbConnection_1 As New OleDbConnection
        Dim oleDbCommand_1 As New OleDbCommand

        oleDbConnection_1.ConnectionString = String_de_conexao_local
        oleDbConnection_1.Open()

        Dim TERMO_1, Sql, Parte_sql_1, Parte_sql_2 As String

        ' Same two-part SET construction: the first piece ends with a comma, so joining it to the
        ' B06 piece keeps the list well formed.
        Parte_sql_1 = "B01 = " & A1 & ", " & "B02 = " & A2 & ", " & "B03 = " & A3 & ", " & "B04 = " & A4 & ", " &
                      "B05 = " & A5 & ","
        Parte_sql_2 = "B06 = " & A6 & ", " & "B07 = " & A7 & ""

        TERMO_1 = Parte_sql_1 & Parte_sql_2

        Sql = "UPDATE Usuarios SET " & TERMO_1 & " WHERE Username = ?"
        oleDbCommand_1.CommandText = Sql
        oleDbCommand_1.CommandType = CommandType.Text
        oleDbCommand_1.Connection = oleDbConnection_1
        oleDbCommand_1.Parameters.AddWithValue("@Username", If(Username50, ""))

        Dim lector_1 As OleDbDataReader = oleDbCommand_1.ExecuteReader()

        ' A username matching no row gives 0 here, and the method returns False without raising an
        ' error.
        Dim NUMERO_DE_LINHAS_AFECTADAS As Integer = lector_1.RecordsAffected
        If NUMERO_DE_LINHAS_AFECTADAS = 1 Then
            ACTUALIZAR = True
        End If
        oleDbConnection_1.Close()
    End Function

End Class
