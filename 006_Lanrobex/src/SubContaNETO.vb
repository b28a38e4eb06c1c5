' Reads and writes rows of the OleDb table tb09SubcontasNeto, where each row links its own
' SubcontaNeto code to a SubcontaFilho code and carries a Designacao and a Natureza. An instance
' is created with a connection string, and every method opens its own OleDbConnection with it,
' runs one command and closes it. Values always travel as positional "?" parameters bound in the
' order they are added, except Numeracao in ADD and the integer in
' BUSCAR_DESIGNACAO_DA_CONTA_POR_CONTA. Writes report their outcome to the user through MessageBox
' instead of a return value. Lookups copy the connection string into the SubContaNETO objects they
' return, so those objects can run further calls themselves.
Imports System.Data.SqlClient
Imports System.Data.OleDb


''' <summary>
''' Esta classe esta relacionado com a classe ClasseConta 
''' Isto porque esta exrpessa todo universo do decreto-lei 176/99
''' </summary>
Public Class SubContaNETO

#Region " Campos da Base de Dados "
    ''' <summary>
    ''' Esta Propriedade geralmente pode ser um numero ou letra ou qualquer caracter
    ''' Ela seve para identificar indirectamente etapas neste caso é para a SubConta.
    ''' Esta SubConta é Unica em todo sistema e não pode repetir.
    ''' </summary>
    Public Property Sub_Conta_Filho() As String
    ''' <summary>
    ''' Esta Propriedade geralmente pode ser um numero ou letra ou qualquer caracter
    ''' Ela seve para identificar indirectamente etapas neste caso é para a SubConta.
    ''' Esta SubConta é Unica em todo sistema e não pode repetir.
    ''' </summary>
    Public Property Sub_Conta_Neto() As String
    ''' <summary>
    ''' Esta é uma denominção das classe de contas que é baseada no licro do SNC
    ''' Esta denominação é impotante para depois gerar os relartorios com nome de classes ao invee do seu código
    ''' </summary>
    Public Property Designacao() As String
    ''' <summary>
    ''' Esta Propriedade serve para para 
    ''' 1- Diferenciar as contas que fezem despesa das que fazem receitas
    ''' 2- Diferenciar Dividas passivas de Dividas Activas
    ''' 3- Diferenciar Dividas Activas de Dívidas Passivas
    ''' </summary>
    Public Property Natureza() As String

    ''' <summary>
    ''' Esta guarda a string de conexao a base de dados
    ''' </summary>
    Private Property String_de_conexao_local80() As String

#End Region

    ''' <summary>
    ''' String de conexao ja deve ser encaminhada local80
    ''' </summary>
    Public Sub New(ByVal String_de_conexao_local50 As String)
        ' The string is only stored here and is not checked; a bad value surfaces only when a
        ' method calls conn.Open.
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' Brief :Adiciona Uma Nova Conta
    ''' </summary>
    Public Sub ADD(ByVal Sub_Conta_Pai50 As String, ByVal Subconta_Neto50 As String, ByVal Designacao50 As String, ByVal Natureza50 As String)
        Dim conn As OleDbConnection
        Dim comm As OleDbCommand
        Dim rdr As OleDbDataReader

        ' Numeracao is obtained before this connection opens and is concatenated into the VALUES
        ' text as a literal, so it is not one of the positional parameters bound below.
        Dim Nova_Numeracao As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb09SubcontasNeto", "Numeracao")

        conn = New OleDbConnection
        comm = New OleDbCommand

        conn.ConnectionString = String_de_conexao_local80
        conn.Open()
        Try

        Dim CamposList As String = "Numeracao, SubcontaFilho, SubcontaNeto, Designacao, Natureza"
        ' With Nova_Numeracao = 17 this gives "17, ?, ?, ?, ?": four placeholders that must match
        ' the four AddWithValue calls below, one for one.
        Dim ValorList As String = "" & Nova_Numeracao & ", ?, ?, ?, ?"
        Dim commandText As String = "INSERT INTO tb09SubcontasNeto (" & CamposList & ") VALUES (" & ValorList & ")"
        comm.CommandText = commandText
        comm.CommandType = CommandType.Text
        comm.Connection = conn
        ' OleDb binds "?" by position, not by name, so these calls must follow the column order
        ' SubcontaFilho, SubcontaNeto, Designacao, Natureza; a Nothing argument is sent as ""
        ' instead of a null.
        comm.Parameters.AddWithValue("?", If(Sub_Conta_Pai50, ""))
        comm.Parameters.AddWithValue("?", If(Subconta_Neto50, ""))
        comm.Parameters.AddWithValue("?", If(Designacao50, ""))
        comm.Parameters.AddWithValue("?", If(Natureza50, ""))
        rdr = comm.ExecuteReader()
        ' The message appears only when ExecuteReader returned without an exception; on an
        ' exception the Finally block still closes the connection and the exception reaches the
        ' caller.
        MessageBox.Show("Conta adicionada com sucesso")

        Finally
            conn.Close()
        End Try
    End Sub
    Public Sub Actualiar(ByVal Sub_Conta_Filho50 As String, ByVal Subconta_Neto50 As String, ByVal Designacao50 As String, ByVal Natureza50 As String)
        Dim conn As OleDbConnection = New OleDbConnection
        Dim comm As OleDbCommand = New OleDbCommand
        conn.ConnectionString = String_de_conexao_local80
        conn.Open()
        Try

        ' The three SET placeholders come before the WHERE one, which is why Subconta_Neto50 is
        ' bound last. SubcontaNeto is only the row selector here and is never changed by this
        ' update.
        Dim stringtCampos As String = "SubcontaFilho = ?, Designacao = ?, Natureza = ?"
        Dim stringCriteria As String = "SubcontaNeto = ?"
        Dim commandText As String = "UPDATE tb09SubcontasNeto SET " & stringtCampos & " WHERE " & stringCriteria & ""
        comm.CommandText = commandText
        comm.CommandType = CommandType.Text
        comm.Connection = conn
        comm.Parameters.AddWithValue("?", If(Sub_Conta_Filho50, ""))
        comm.Parameters.AddWithValue("?", If(Designacao50, ""))
        comm.Parameters.AddWithValue("?", If(Natureza50, ""))
        comm.Parameters.AddWithValue("?", If(Subconta_Neto50, ""))
        Dim reader As OleDbDataReader = comm.ExecuteReader()
        ' Only exactly one affected row counts as success. No matching SubcontaNeto gives 0 and
        ' shows the failure message. Two rows sharing that code both get updated and give 2, which
        ' also shows the failure message.
        Dim RegistosEliminados As Integer = reader.RecordsAffected
        If RegistosEliminados = 1 Then
            MessageBox.Show("ACTUALIZADO!")
        Else
            MessageBox.Show("Falha ao tentar Actualizar!")
        End If
        Finally
            conn.Close()
        End Try
    End Sub
    Public Sub Eliminar_SUB_CONTA_FILHO_POR_CODIGO(ByVal SunContaNeto80 As String)
        Dim conn As OleDbConnection = New OleDbConnection
        Dim comm As OleDbCommand = New OleDbCommand
        conn.ConnectionString = String_de_conexao_local80
        conn.Open()


        Dim stringCriteria As String = "SubcontaNeto = ?"
        ' Removes every row whose SubcontaNeto equals the argument, with Nothing sent as "".
        comm.CommandText = "DELETE FROM tb09SubcontasNeto WHERE " & stringCriteria
        comm.CommandType = CommandType.Text
        comm.Connection = conn
        comm.Parameters.AddWithValue("?", If(SunContaNeto80, ""))
        Dim reader As OleDbDataReader = comm.ExecuteReader()
        Dim RegistosEliminados As Integer = reader.RecordsAffected
        ' The outcome is judged like Actualiar, by exactly one removed row, and uses the same two
        ' message texts.
        If RegistosEliminados = 1 Then
            MessageBox.Show("ACTUALIZADO!")
        Else
            MessageBox.Show("Falha ao tentar Actualizar!")
        End If
        conn.Close()
    End Sub
    Public Function BUSCAR_UMA_SUB_CONTA_FILHO(ByVal Sub_Conta_Neto50 As String) As SubContaNETO
        Dim conn As OleDbConnection = New OleDbConnection
        Dim comm As OleDbCommand = New OleDbCommand
        conn.ConnectionString = String_de_conexao_local80
        conn.Open()
        Try

        Dim commandText As String = "SELECT SubcontaFilho, SubcontaNeto, Designacao, Natureza FROM tb09SubcontasNeto WHERE SubcontaNeto = ?"
        comm.CommandText = commandText
        comm.CommandType = CommandType.Text
        comm.Connection = conn
        comm.Parameters.AddWithValue("?", If(Sub_Conta_Neto50, ""))

        Dim rdr As OleDbDataReader = comm.ExecuteReader()
        ' The result of Read is not checked. If no row matches, the first GetString throws
        ' InvalidOperationException, and a null column value also makes GetString throw. Finally
        ' closes the connection in both cases.
        rdr.Read()
        ' The returned object gets this instance's connection string, so it can be used for
        ' further lookups or writes.
        Dim sub50 As New SubContaNETO(Me.String_de_conexao_local80)
        sub50.Sub_Conta_Filho = rdr.GetString(0)
        sub50.Sub_Conta_Neto = rdr.GetString(1)
        sub50.Designacao = rdr.GetString(2)
        sub50.Natureza = rdr.GetString(3)

        Return sub50
        Finally
            conn.Close()
        End Try
    End Function
    Public Function BUSCAR_CONTA_POR_DESIGNACAO(ByVal DESIGNACAO50 As String, ByVal SubContaFilho50 As String) As String
        Dim conn As OleDbConnection = New OleDbConnection
        Dim comm As OleDbCommand = New OleDbCommand
        conn.ConnectionString = String_de_conexao_local80
        conn.Open()
        Try

        ' The two placeholders are bound in the order Designacao, then SubContaFilho. Only the
        ' first matching row is read, and any others are ignored.
        Dim commandText As String = "SELECT SubcontaNeto FROM tb09SubcontasNeto WHERE Designacao = ? and SubContaFilho = ?"
        comm.CommandText = commandText
        comm.CommandType = CommandType.Text
        comm.Connection = conn
        comm.Parameters.AddWithValue("?", If(DESIGNACAO50, ""))
        comm.Parameters.AddWithValue("?", If(SubContaFilho50, ""))
        Dim rdr As OleDbDataReader = comm.ExecuteReader()
        rdr.Read()
        Dim TemDeClasse As New Conta(Me.String_de_conexao_local80)
        Dim SubFilho As String = rdr.GetString(0)
        Return SubFilho
        Finally
            conn.Close()
        End Try
    End Function
    Public Function BUSCAR_DESIGNACAO_DA_CONTA_POR_CONTA(ByVal Sub_Conta_Filho50 As Integer) As String
        Dim conn As OleDbConnection = New OleDbConnection
        Dim comm As OleDbCommand = New OleDbCommand
        conn.ConnectionString = String_de_conexao_local80
        conn.Open()
        Try

        ' The integer is concatenated inside quotes, so SubcontaNeto is compared as text. For
        ' example, 621 gives WHERE SubcontaNeto = '621'. No parameter is added to the command.
        Dim commandText As String = "SELECT Designacao FROM tb09SubcontasNeto WHERE SubcontaNeto = '" & Sub_Conta_Filho50 & "'"
        comm.CommandText = commandText
        comm.CommandType = CommandType.Text
        comm.Connection = conn
        Dim rdr As OleDbDataReader = comm.ExecuteReader()
        rdr.Read()
        Dim TemDeClasse As New Conta(Me.String_de_conexao_local80)
        Dim ClasseAponta As String = rdr.GetString(0)
        Return ClasseAponta
        Finally
            conn.Close()
        End Try
    End Function
    Public Function LISTAR_TODAS_SUS_CONTAS_FILHO_DE_SUB_CONTA_PAI(ByVal Sub_Conta_Filho50 As String) As List(Of SubContaNETO)
        Dim conn As OleDbConnection = New OleDbConnection
        Dim comm As OleDbCommand = New OleDbCommand
        conn.ConnectionString = String_de_conexao_local80
        conn.Open()


        ' The query has no ORDER BY, so the list follows whatever row order the provider returns.
        Dim commandText As String = "SELECT SubcontaFilho, SubcontaNeto, Designacao, Natureza FROM tb09SubcontasNeto WHERE SubcontaFilho = ?"
        comm.CommandText = commandText
        comm.CommandType = CommandType.Text
        comm.Connection = conn
        comm.Parameters.AddWithValue("?", If(Sub_Conta_Filho50, ""))
        Dim rdr As OleDbDataReader = comm.ExecuteReader()
        Dim load As New List(Of SubContaNETO)
        Dim i As Integer = 1
        ' Each matching row becomes a new SubContaNETO that shares this connection string. When
        ' nothing matches, the loop never runs and the list comes back empty, not Nothing.
        Do While rdr.Read()
            Dim sub50 As New SubContaNETO(Me.String_de_conexao_local80)
            sub50.Sub_Conta_Filho = rdr.GetString(0)
            sub50.Sub_Conta_Neto = rdr.GetString(1)
            sub50.Designacao = rdr.GetString(2)
            sub50.Natureza = rdr.GetString(3)
            load.Add(sub50)
            i += 1
        Loop
        conn.Close()
        Return load
    End Function

    Public Function LISTAR_SUB_CONTAS_STRING_FILHO_DE_UMA_SUB_CONTA_PAI(ByVal Sub_Conta_Filho50 As String) As List(Of String)
        Dim conn As OleDbConnection = New OleDbConnection
        Dim comm As OleDbCommand = New OleDbCommand
        conn.ConnectionString = String_de_conexao_local80
        conn.Open()


        ' Uses the same SubcontaFilho filter as LISTAR_TODAS_SUS_CONTAS_FILHO_DE_SUB_CONTA_PAI but
        ' returns only the SubcontaNeto codes as strings.
        Dim commandText As String = "SELECT SubcontaNeto FROM tb09SubcontasNeto WHERE SubcontaFilho = ?"
        comm.CommandText = commandText
        comm.CommandType = CommandType.Text
        comm.Connection = conn
        comm.Parameters.AddWithValue("?", If(Sub_Conta_Filho50, ""))
        Dim rdr As OleDbDataReader = comm.ExecuteReader()
        Dim load As New List(Of String)
        Dim i As Integer = 1
        Do While rdr.Read()
            load.Add(rdr.GetString(0))
        Loop
        conn.Close()
        Return load
    End Function
    ''' <summary>
    ''' Esta é usada o tempo toda mais em todo sistema
    ''' </summary>
    Public Function LISTAR_NOMES(ByVal Sub_Conta_Filho50 As String) As List(Of String)
        Dim conn As OleDbConnection = New OleDbConnection
        Dim comm As OleDbCommand = New OleDbCommand
        conn.ConnectionString = String_de_conexao_local80
        conn.Open()


        ' Uses the same filter but returns the Designacao texts. With no ORDER BY, matching these
        ' names to the codes from the other list by index assumes both queries return the rows in
        ' the same order.
        Dim commandText As String = "SELECT Designacao FROM tb09SubcontasNeto WHERE SubcontaFilho = ?"
        comm.CommandText = commandText
        comm.CommandType = CommandType.Text
        comm.Connection = conn
        comm.Parameters.AddWithValue("?", If(Sub_Conta_Filho50, ""))
        Dim rdr As OleDbDataReader = comm.ExecuteReader()
        Dim load As New List(Of String)
        Dim i As Integer = 1
        Do While rdr.Read()
            load.Add(rdr.GetString(0))
        Loop
        conn.Close()
        Return load
    End Function
End Class
