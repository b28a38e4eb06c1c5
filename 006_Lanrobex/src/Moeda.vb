''' <summary>
''' Reads and updates currency rows in tb100Moedas of an Access database over OLE DB. Each instance
''' holds the connection string given to its constructor and also serves as the record for one
''' currency. Each method that touches the database opens its own connection, runs one statement and
''' closes it. The exception is padronizar, which first clears every default flag through a second
''' instance and then sets one. Positional "?" parameters bind in the order they are added, so that
''' order must match the placeholders in the SQL text.
''' </summary>
Public Class Moeda
    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Only shows a message refusing new currencies and writes nothing. With no Return, the
    ''' function yields the Boolean default, so callers always receive False.
    ''' </summary>
    Function ADICIONAR(ByVal Id_Moeda50 As String, ByVal Designacao50 As String, ByVal Taxa80 As Double) As Boolean
        MessageBox.Show("Não é permitido adicionar nova moeda. Contacte o desenvolvedor")
    End Function
    ''' <summary>
    ''' Sets name and rate for one code and returns True only when exactly one row changed, so an
    ''' unknown code gives False.
    ''' </summary>
    Function ACTUALIZAR(ByVal Id_Moeda50 As String, ByVal Designacao50 As String, ByVal Taxa50 As Double) As Boolean
        Dim ConexaoBaseDados As New OleDb.OleDbConnection
        Dim ComandoSQL As New OleDb.OleDbCommand
        ConexaoBaseDados.ConnectionString = Me.String_de_conexao_local80
        ConexaoBaseDados.Open()
        Dim ValoresDoInsert = "NomeDaMoeda = ?, TaxaDeCambio = ?"
        Dim CondicaoEmTexto = " WHERE CodigoMoeda = ?"
        Dim ComandEmTexto = "UPDATE tb100Moedas SET " & ValoresDoInsert & "" & CondicaoEmTexto
        ComandoSQL.CommandText = ComandEmTexto
        ComandoSQL.CommandType = CommandType.Text
        ComandoSQL.Connection = ConexaoBaseDados
        ' OLE DB ignores the "?" names, so the three values bind to name, rate and code purely by
        ' position. A Nothing name or code is sent as "".
        ComandoSQL.Parameters.AddWithValue("?", If(Designacao50, ""))
        ' CStr formats the rate with the current culture, so 1.5 becomes "1,5" under a
        ' comma-decimal culture.
        ComandoSQL.Parameters.AddWithValue("?", CStr(Taxa50))
        ComandoSQL.Parameters.AddWithValue("?", If(Id_Moeda50, ""))
        ' The UPDATE runs through ExecuteReader, and the reader's RecordsAffected supplies the
        ' count of changed rows.
        Dim leitor As OleDb.OleDbDataReader = ComandoSQL.ExecuteReader
        Dim linhasafectadas = leitor.RecordsAffected
        ConexaoBaseDados.Close()
        If linhasafectadas = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Returns True only when exactly one currency is active, so zero or two or more active rows
    ''' give False. COUNT always yields one row, so the Read below always finds a value.
    ''' </summary>
    Function EH_SISTEMA_UNIMOEDA() As Boolean
        Dim ConexaoBaseDados As New OleDb.OleDbConnection
        Dim ComandoSQL As New OleDb.OleDbCommand
        ConexaoBaseDados.ConnectionString = Me.String_de_conexao_local80
        ConexaoBaseDados.Open()
        Dim CondicaoEmTexto = " WHERE Activo = True"
        Dim ComandEmTexto = "SELECT COUNT(CodigoMoeda) FROM tb100Moedas" & CondicaoEmTexto & ""
        ComandoSQL.CommandText = ComandEmTexto
        ComandoSQL.CommandType = CommandType.Text
        ComandoSQL.Connection = ConexaoBaseDados
        Dim leitor As OleDb.OleDbDataReader = ComandoSQL.ExecuteReader
        leitor.Read()
        Dim Numero As Integer = CInt(leitor(0))
        ConexaoBaseDados.Close()
        If Numero = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Writes Activar50 straight into Activo, so True activates and False deactivates. The result
    ''' is True only when exactly one row matched the code.
    ''' </summary>
    Function DESACTIVAR_DESACTIVAR(ByVal CodigoMoeda50 As String, ByVal Activar50 As Boolean) As Boolean
        Dim ConexaoBaseDados As New OleDb.OleDbConnection
        Dim ComandoSQL As New OleDb.OleDbCommand
        ConexaoBaseDados.ConnectionString = Me.String_de_conexao_local80
        ConexaoBaseDados.Open()
        Dim ComandEmTexto = "UPDATE tb100Moedas SET Activo = ? WHERE CodigoMoeda = ?"
        ComandoSQL.CommandText = ComandEmTexto
        ComandoSQL.CommandType = CommandType.Text
        ComandoSQL.Connection = ConexaoBaseDados
        ComandoSQL.Parameters.AddWithValue("?", Activar50)
        ComandoSQL.Parameters.AddWithValue("?", If(CodigoMoeda50, ""))
        Dim leitor As OleDb.OleDbDataReader = ComandoSQL.ExecuteReader
        Dim linhasafectadas = leitor.RecordsAffected
        ConexaoBaseDados.Close()
        If linhasafectadas = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Makes one currency the default in two steps on separate connections: it clears Padrao on
    ''' every row, then sets it for the given code. If the code matches nothing, no row is left as
    ''' default and the result is False.
    ''' </summary>
    Function padronizar(ByVal CodigoMoeda50 As String, ByVal Activar50 As Boolean) As Boolean
        Dim Moeda50 As New Moeda(Me.String_de_conexao_local80)
        ' The result is not checked, since it reflects the table's row count rather than whether
        ' the clear worked.
        Moeda50.DESPADRONIZAR_TUDO()
        Dim ConexaoBaseDados As New OleDb.OleDbConnection
        Dim ComandoSQL As New OleDb.OleDbCommand
        ConexaoBaseDados.ConnectionString = Me.String_de_conexao_local80
        ConexaoBaseDados.Open()
        Dim ComandEmTexto = "UPDATE tb100Moedas SET Padrao = True WHERE CodigoMoeda = ?"
        ComandoSQL.CommandText = ComandEmTexto
        ComandoSQL.CommandType = CommandType.Text
        ComandoSQL.Connection = ConexaoBaseDados
        ComandoSQL.Parameters.AddWithValue("?", If(CodigoMoeda50, ""))
        Dim leitor As OleDb.OleDbDataReader = ComandoSQL.ExecuteReader
        Dim linhasafectadas = leitor.RecordsAffected
        ConexaoBaseDados.Close()
        If linhasafectadas = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Updates every row, so the result is True only when the table holds exactly one row. For
    ''' example, three rows give 3 affected rows and False.
    ''' </summary>
    Private Function DESPADRONIZAR_TUDO() As Boolean
        Dim ConexaoBaseDados As New OleDb.OleDbConnection
        Dim ComandoSQL As New OleDb.OleDbCommand
        ConexaoBaseDados.ConnectionString = Me.String_de_conexao_local80
        ConexaoBaseDados.Open()
        Dim ComandEmTexto = "UPDATE tb100Moedas SET Padrao = False"
        ComandoSQL.CommandText = ComandEmTexto
        ComandoSQL.CommandType = CommandType.Text
        ComandoSQL.Connection = ConexaoBaseDados
        Dim leitor As OleDb.OleDbDataReader = ComandoSQL.ExecuteReader
        Dim linhasafectadas = leitor.RecordsAffected
        ConexaoBaseDados.Close()
        If linhasafectadas = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Loads the full record for one code into a new instance that carries the same connection
    ''' string. LISTAR_TODOS uses it for each row.
    ''' </summary>
    Function BUSCAR_UM_IMPOSTO_POR_CODIGO(ByVal CodigoMoeda50 As String) As Moeda
        Dim ConexaoBaseDados As New OleDb.OleDbConnection
        Dim ComandoSQL As New OleDb.OleDbCommand
        ConexaoBaseDados.ConnectionString = Me.String_de_conexao_local80
        ConexaoBaseDados.Open()
        Dim Campos50 = "CodigoMoeda, NomeDaMoeda, TaxaDeCambio, Activo, Padrao"
        Dim TabeLas50 = "tb100Moedas"
        Dim CondicaoEmTexto = " where CodigoMoeda = ?"
        Dim ComandoEmTexto = "SELECT " & Campos50 & " FROM " & TabeLas50 & "" & CondicaoEmTexto & ""
        ComandoSQL.CommandText = ComandoEmTexto
        ComandoSQL.CommandType = CommandType.Text
        ComandoSQL.Connection = ConexaoBaseDados
        ComandoSQL.Parameters.AddWithValue("?", If(CodigoMoeda50, ""))
        Dim leitor As OleDb.OleDbDataReader = ComandoSQL.ExecuteReader()
        ' The outcome of Read is not checked, so a code with no matching row makes reading
        ' leitor(0) below throw.
        leitor.Read()
        Dim ITEM50 As New Moeda(Me.String_de_conexao_local80)
        ITEM50.CodigoMoeda = leitor(0)
        ITEM50.NomeMoeda = (leitor(1))
        ' The rate goes through DEFINIR_PRECISAO_DECIMAL with 4 here. BUSCAR_A_MOEDA_PADRAO and
        ' BUSCAR_TAXA_POR_CODIGO assign the stored value directly, so their rates may differ from
        ' this one.
        ITEM50.TaxaDeCambio = DEFINIR_PRECISAO_DECIMAL(CDbl(leitor(2)), 4)
        ' Activo and Padrao arrive as Object and become Boolean through implicit conversion.
        ITEM50.EstaActivo = (leitor(3))
        ITEM50.EhPadrao = (leitor(4))
        ConexaoBaseDados.Close()
        Return ITEM50
    End Function
    ''' <summary>
    ''' Returns the first row with Padrao = True. After padronizar, only rows with the chosen code
    ''' qualify. With no default row, Read finds nothing and the field reads throw.
    ''' </summary>
    Function BUSCAR_A_MOEDA_PADRAO() As Moeda
        Dim ConexaoBaseDados As New OleDb.OleDbConnection
        Dim ComandoSQL As New OleDb.OleDbCommand
        ConexaoBaseDados.ConnectionString = Me.String_de_conexao_local80
        ConexaoBaseDados.Open()
        Dim Campos50 = "CodigoMoeda, NomeDaMoeda, TaxaDeCambio, Activo, Padrao"
        Dim TabeLas50 = "tb100Moedas"
        Dim CondicaoEmTexto = " where Padrao = True"
        Dim ComandoEmTexto = "SELECT " & Campos50 & " FROM " & TabeLas50 & "" & CondicaoEmTexto & ""
        ComandoSQL.CommandText = ComandoEmTexto
        ComandoSQL.CommandType = CommandType.Text
        ComandoSQL.Connection = ConexaoBaseDados
        Dim leitor As OleDb.OleDbDataReader = ComandoSQL.ExecuteReader()
        leitor.Read()
        Dim ITEM50 As New Moeda(Me.String_de_conexao_local80)
        ITEM50.CodigoMoeda = leitor(0)
        ITEM50.NomeMoeda = (leitor(1))
        ITEM50.TaxaDeCambio = (leitor(2))
        ITEM50.EstaActivo = (leitor(3))
        ITEM50.EhPadrao = (leitor(4))
        ConexaoBaseDados.Close()
        Return ITEM50
    End Function
    ''' <summary>
    ''' Reads each code, then loads its full record through BUSCAR_UM_IMPOSTO_POR_CODIGO, which
    ''' opens a second connection per currency while this reader stays open. Numeracao counts from 0
    ''' in read order, and inactive currencies are included.
    ''' </summary>
    Function LISTAR_TODOS() As List(Of Moeda)
        Dim ordem As New Moeda(Me.String_de_conexao_local80)
        Dim ConexaoBaseDados As New OleDb.OleDbConnection
        Dim ComandoSQL As New OleDb.OleDbCommand
        ConexaoBaseDados.ConnectionString = Me.String_de_conexao_local80
        ConexaoBaseDados.Open()
        Dim Campos50 = "CodigoMoeda, NomeDaMoeda, TaxaDeCambio, Activo, Padrao"
        Dim ComandoEmTexto = "SELECT " & Campos50 & " FROM tb100Moedas"
        ComandoSQL.CommandText = ComandoEmTexto
        ComandoSQL.CommandType = CommandType.Text
        ComandoSQL.Connection = ConexaoBaseDados
        Dim leitor As OleDb.OleDbDataReader = ComandoSQL.ExecuteReader
        Dim Listagem As New List(Of Moeda)
        Dim i As Integer = 0
        While leitor.Read
            ' Only column 0 is used from this query. A null code makes GetString throw.
            Dim codigo As String = leitor.GetString(0) 'CodigoMoeda
            ' This fresh instance is immediately replaced by the lookup's returned object.
            Dim ITEM50 As New Moeda(Me.String_de_conexao_local80)
            ITEM50 = ordem.BUSCAR_UM_IMPOSTO_POR_CODIGO(codigo)
            ITEM50.Numeracao = i
            Listagem.Add(ITEM50)
            i += 1
        End While
        ConexaoBaseDados.Close()
        Return Listagem
    End Function
    ''' <summary>
    ''' Returns names of active currencies only. With no ORDER BY, the order is whatever the
    ''' database returns, and a null name makes GetString throw.
    ''' </summary>
    Function LISTAR_TODOS_NOMES() As List(Of String)
        Dim ConexaoBaseDados As New OleDb.OleDbConnection
        Dim ComandoSQL As New OleDb.OleDbCommand
        ConexaoBaseDados.ConnectionString = Me.String_de_conexao_local80
        ConexaoBaseDados.Open()
        Dim CondicaoEmTexto = " where Activo = True"
        Dim ComandEmTexto = "SELECT NomedaMoeda FROM tb100Moedas" & CondicaoEmTexto & ""
        ComandoSQL.CommandText = ComandEmTexto
        ComandoSQL.CommandType = CommandType.Text
        ComandoSQL.Connection = ConexaoBaseDados
        Dim leitor As OleDb.OleDbDataReader = ComandoSQL.ExecuteReader
        Dim NomesDasMoedas As New List(Of String)
        While leitor.Read
            NomesDasMoedas.Add(leitor.GetString(0))
        End While
        ConexaoBaseDados.Close()
        Return NomesDasMoedas
    End Function
    ''' <summary>
    ''' Returns codes of active currencies only, with the same unordered result and the same null
    ''' rule as LISTAR_TODOS_NOMES.
    ''' </summary>
    Function LISTAR_TODOS_CODIGOS() As List(Of String)
        Dim ConexaoBaseDados As New OleDb.OleDbConnection
        Dim ComandoSQL As New OleDb.OleDbCommand
        ConexaoBaseDados.ConnectionString = Me.String_de_conexao_local80
        ConexaoBaseDados.Open()
        Dim CondicaoEmTexto = " where Activo = True"
        Dim ComandEmTexto = "SELECT CodigoMoeda FROM tb100Moedas" & CondicaoEmTexto & ""
        ComandoSQL.CommandText = ComandEmTexto
        ComandoSQL.CommandType = CommandType.Text
        ComandoSQL.Connection = ConexaoBaseDados
        Dim leitor As OleDb.OleDbDataReader = ComandoSQL.ExecuteReader
        Dim lista As New List(Of String)
        While leitor.Read
            lista.Add(leitor.GetString(0))
        End While
        ConexaoBaseDados.Close()
        Return lista
    End Function
    ''' <summary>
    ''' Has no Activo filter, so inactive currencies resolve too. An unknown code leaves Read
    ''' without a row, and GetString throws.
    ''' </summary>
    Function BUSCAR_NOME_POR_CODIGO(ByVal Codigo50 As String) As String
        Dim NomeMoeda As String
        Dim ConexaoBaseDados As New OleDb.OleDbConnection
        Dim ComandoSQL As New OleDb.OleDbCommand
        ConexaoBaseDados.ConnectionString = Me.String_de_conexao_local80
        ConexaoBaseDados.Open()
        Dim ComandEmTexto = "SELECT NomedaMoeda FROM tb100Moedas WHERE CodigoMoeda = ?"
        ComandoSQL.CommandText = ComandEmTexto
        ComandoSQL.CommandType = CommandType.Text
        ComandoSQL.Connection = ConexaoBaseDados
        ComandoSQL.Parameters.AddWithValue("?", If(Codigo50, ""))
        Dim leitor As OleDb.OleDbDataReader = ComandoSQL.ExecuteReader
        leitor.Read()
        NomeMoeda = leitor.GetString(0)
        ConexaoBaseDados.Close()
        Return NomeMoeda
    End Function
    ''' <summary>
    ''' Returns the stored rate as read, converted from Object to Double on assignment, without the
    ''' precision step used in BUSCAR_UM_IMPOSTO_POR_CODIGO.
    ''' </summary>
    Function BUSCAR_TAXA_POR_CODIGO(ByVal Codigo50 As String) As Double
        Dim TaxaN As Double
        Dim ConexaoBaseDados As New OleDb.OleDbConnection
        Dim ComandoSQL As New OleDb.OleDbCommand
        ConexaoBaseDados.ConnectionString = Me.String_de_conexao_local80
        ConexaoBaseDados.Open()
        Dim ComandEmTexto = "SELECT TaxaDeCambio FROM tb100Moedas WHERE CodigoMoeda = ?"
        ComandoSQL.CommandText = ComandEmTexto
        ComandoSQL.CommandType = CommandType.Text
        ComandoSQL.Connection = ConexaoBaseDados
        ComandoSQL.Parameters.AddWithValue("?", If(Codigo50, ""))
        Dim leitor As OleDb.OleDbDataReader = ComandoSQL.ExecuteReader
        leitor.Read()
        TaxaN = (leitor(0))
        ConexaoBaseDados.Close()
        Return TaxaN
    End Function
    ''' <summary>
    ''' Only LISTAR_TODOS assigns this, so records from the other lookups keep the Integer default
    ''' 0.
    ''' </summary>
    Property Numeracao As Integer
    Property CodigoMoeda As String
    Property NomeMoeda As String
    Property TaxaDeCambio As Double
    Property EhPadrao As Boolean
    Property EstaActivo As Boolean
    ''' <summary>
    ''' Set only in the constructor and passed on to every instance this class creates.
    ''' </summary>
    Private Property String_de_conexao_local80() As String
End Class
