' Keeps the rows of the OleDb table tb09SubcontasPai, each tying a SubcontaPai code to an integer
' Conta, a Designacao and a Natureza. Every method opens its own OleDbConnection from the
' connection string given to the constructor, runs a single command and closes the connection in a
' Finally block. Text values are bound as positional "?" parameters, while integers such as Conta
' and Numeracao are concatenated straight into the SQL. Lookups that return objects also fill
' CodigoClasse through a second query on the Conta class, made while this class's connection is
' still open. BUSCAR_NUMERACAO_PARA_NOVA_SUB_CONTA_PAI_DESTA_CONTA derives the next sequence
' number for a Conta by counting its rows.
Imports System.Data.SqlClient
Imports System.Data.OleDb


''' <summary>
''' Esta classe esta relacionado com a classe ClasseConta 
''' Isto porque esta exrpessa todo universo do decreto-lei 176/99
''' </summary>
Public Class SubContaPAI

#Region " Campos da Base de Dados "
    ''' <summary>
    ''' CodigoClasse is not a column of tb09SubcontasPai. BUSCAR_UMA_SUB_CONTA_PAI and
    ''' LISTAR_TODAS_SUS_CONTAS_PAI_DE_UMA_CONTA fill it from Classe_ of the matching Conta; other
    ''' objects keep it at 0.
    ''' </summary>
    Public Property CodigoClasse() As Integer
    ''' <summary>
    ''' De uma Tabela a outra a duas tabelas SubContaNeto e Subcontaclasse
    ''' </summary>
    Public Property Conta() As Integer
    ''' <summary>
    ''' Esta Propriedade geralmente pode ser um numero ou letra ou qualquer caracter
    ''' Ela seve para identificar indirectamente etapas neste caso é para a SubConta.
    ''' Esta SubConta é Unica em todo sistema e não pode repetir.
    ''' </summary>
    Public Property Sub_Conta_Pai() As String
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


    Public Sub New(ByVal String_de_conexao_local50 As String)
        ' The connection string is stored without any check and is reused by every method and by
        ' every Conta and SubContaPAI this instance creates.
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' Brief :Adiciona Uma Nova Conta
    ''' </summary>
    Public Function ADD(ByVal Conta50 As Integer, ByVal Subconta_Pai50 As String, ByVal Designacao50 As String, ByVal Natureza50 As String) As Boolean
        Dim conn As OleDbConnection
        Dim comm As OleDbCommand
        Dim rdr As OleDbDataReader


        ' The new Numeracao is fetched before this method's connection opens, and its value is
        ' written into the SQL text as a literal.
        Dim Nova_Numeracao As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb09SubcontasPai", "Numeracao")


        conn = New OleDbConnection
        comm = New OleDbCommand
        conn.ConnectionString = String_de_conexao_local80
        conn.Open()
        Try

        Dim CamposList As String = "Numeracao, Conta, SubcontaPai, Designacao, Natureza"
        ' The two integers go into the text directly, so only three placeholders remain. For
        ' example, Numeracao 17 and Conta50 62 give "17, 62, ?, ?, ?", bound in order to
        ' SubcontaPai, Designacao and Natureza.
        Dim ValorList As String = "" & Nova_Numeracao & ", " & Conta50 & ", ?, ?, ?"
        Dim commandText As String = "INSERT INTO tb09SubcontasPai (" & CamposList & ") VALUES (" & ValorList & ")"
        comm.CommandText = commandText
        comm.CommandType = CommandType.Text
        comm.Connection = conn
        comm.Parameters.AddWithValue("?", If(Subconta_Pai50, ""))
        comm.Parameters.AddWithValue("?", If(Designacao50, ""))
        comm.Parameters.AddWithValue("?", If(Natureza50, ""))
        rdr = comm.ExecuteReader()
        ' This is the only return statement, so the function never returns False; any failure
        ' reaches the caller as an exception after Finally closes the connection.
        Return True
        Finally
            conn.Close()
        End Try
    End Function
    Public Sub Actualiar(ByVal Conta50 As Integer, ByVal Subconta_Pai50 As String, ByVal Designacao50 As String, ByVal Natureza50 As String)
        Dim conn As OleDbConnection = New OleDbConnection
        Dim comm As OleDbCommand = New OleDbCommand
        conn.ConnectionString = String_de_conexao_local80
        conn.Open()
        Try

        ' Because Conta is concatenated, the "?" marks are only Designacao, Natureza and the WHERE
        ' key, and the parameters below follow that order. SubcontaPai selects the row and is not
        ' changed, while Conta50 can move the row to another Conta.
        Dim stringtCampos As String = "Conta = " & Conta50 & ", Designacao = ?, Natureza = ?"
        Dim stringCriteria As String = "SubcontaPai = ?"
        Dim commandText As String = "UPDATE tb09SubcontasPai SET " & stringtCampos & " WHERE " & stringCriteria & ""
        comm.CommandText = commandText
        comm.CommandType = CommandType.Text
        comm.Connection = conn
        comm.Parameters.AddWithValue("?", If(Designacao50, ""))
        comm.Parameters.AddWithValue("?", If(Natureza50, ""))
        comm.Parameters.AddWithValue("?", If(Subconta_Pai50, ""))
        Dim reader As OleDbDataReader = comm.ExecuteReader()
        Dim RegistosEliminados As Integer = reader.RecordsAffected
        ' Success means exactly one row was changed. An unknown SubcontaPai gives 0, and a code
        ' repeated in the table gives more than 1; both show the failure message.
        If RegistosEliminados = 1 Then
            MessageBox.Show("ACTUALIZADO!")
        Else
            MessageBox.Show("Falha ao tentar Actualizar!")
        End If
        Finally
            conn.Close()
        End Try
    End Sub
    Public Sub Eliminar_SUB_CONTA_PAI_POR_CODIGO(ByVal SunContaPai80 As String)
        Dim conn As OleDbConnection = New OleDbConnection
        Dim comm As OleDbCommand = New OleDbCommand
        conn.ConnectionString = String_de_conexao_local80
        conn.Open()
        Try


        Dim stringCriteria As String = "SubcontaPai = ?"
        ' Removes every row with this SubcontaPai, with Nothing sent as "".
        comm.CommandText = "DELETE FROM tb09SubcontasPai WHERE " & stringCriteria
        comm.CommandType = CommandType.Text
        comm.Connection = conn
        comm.Parameters.AddWithValue("?", If(SunContaPai80, ""))
        Dim reader As OleDbDataReader = comm.ExecuteReader()
        Dim RegistosEliminados As String = reader.RecordsAffected
        ' RecordsAffected is held as a String here and converted back for the comparison with 1.
        ' Success is judged as in Actualiar, with the same two message texts.
        If RegistosEliminados = 1 Then
            MessageBox.Show("ACTUALIZADO!")
        Else
            MessageBox.Show("Falha ao tentar Actualizar!")
        End If
        Finally
            conn.Close()
        End Try
    End Sub
    Public Function BUSCAR_UMA_SUB_CONTA_PAI(ByVal Sub_Conta_Pai50 As String) As SubContaPAI
        Dim conn As OleDbConnection = New OleDbConnection
        Dim comm As OleDbCommand = New OleDbCommand
        conn.ConnectionString = String_de_conexao_local80
        conn.Open()
        Try

        Dim commandText As String = "SELECT Conta, SubcontaPai, Designacao, Natureza FROM tb09SubcontasPai WHERE SubcontaPai = ?"
        comm.CommandText = commandText
        comm.CommandType = CommandType.Text
        comm.Connection = conn
        comm.Parameters.AddWithValue("?", If(Sub_Conta_Pai50, ""))
        Dim rdr As OleDbDataReader = comm.ExecuteReader()
        ' Read's result is not checked. When no row matches, GetInt32 throws
        ' InvalidOperationException, and Finally still closes the connection.
        rdr.Read()
        Dim sub50 As New SubContaPAI(Me.String_de_conexao_local80)
        sub50.Conta = rdr.GetInt32(0)
        sub50.Sub_Conta_Pai = rdr.GetString(1)
        sub50.Designacao = rdr.GetString(2)
        sub50.Natureza = rdr.GetString(3)
        Dim TemDeClasse As New Conta(Me.String_de_conexao_local80)
        Dim TemDeClasse2 As New Conta(Me.String_de_conexao_local80)
        ' A second lookup, made through Conta while this connection and reader are still open,
        ' supplies Classe_ for CodigoClasse. Its result depends entirely on
        ' Conta.BUSCAR_UMA_CONTA.
        TemDeClasse2 = TemDeClasse.BUSCAR_UMA_CONTA(sub50.Conta)
        sub50.CodigoClasse = TemDeClasse2.Classe_
        Return sub50
        Finally
            conn.Close()
        End Try
    End Function
    Public Function BUSCAR_CONTA_POR_DESIGNACAO(ByVal DESIGNACAO50 As String, ByVal Conta50 As Integer) As String
        Dim conn As OleDbConnection = New OleDbConnection
        Dim comm As OleDbCommand = New OleDbCommand
        conn.ConnectionString = String_de_conexao_local80
        conn.Open()
        Try

        ' Conta50 is concatenated, so the single parameter binds to Designacao. Only the first
        ' matching SubcontaPai is returned, and the call throws if none exists.
        Dim commandText As String = "SELECT SubcontaPai FROM tb09SubcontasPai WHERE Designacao = ? and Conta = " & Conta50 & ""
        comm.CommandText = commandText
        comm.CommandType = CommandType.Text
        comm.Connection = conn
        comm.Parameters.AddWithValue("?", If(DESIGNACAO50, ""))
        Dim rdr As OleDbDataReader = comm.ExecuteReader()
        rdr.Read()
        Dim TemDeClasse As New Conta(Me.String_de_conexao_local80)
        Dim SubPai As String = rdr.GetString(0)
        Return SubPai
        Finally
            conn.Close()
        End Try
    End Function
    Public Function BUSCAR_DESIGNACAO_DA_CONTA_POR_CONTA(ByVal Sub_Conta_Pai50 As String) As String
        Dim conn As OleDbConnection = New OleDbConnection
        Dim comm As OleDbCommand = New OleDbCommand
        conn.ConnectionString = String_de_conexao_local80
        conn.Open()
        Try

        ' Returns the Designacao of the row with this SubcontaPai code, reading only the first
        ' match.
        Dim commandText As String = "SELECT Designacao FROM tb09SuBcontasPai WHERE SubcontaPai = ?"
        comm.CommandText = commandText
        comm.CommandType = CommandType.Text
        comm.Connection = conn
        comm.Parameters.AddWithValue("?", If(Sub_Conta_Pai50, ""))
        Dim rdr As OleDbDataReader = comm.ExecuteReader()
        rdr.Read()
        Dim TemDeClasse As New Conta(Me.String_de_conexao_local80)
        Dim SubPai As String = rdr.GetString(0)
        Return SubPai
        Finally
            conn.Close()
        End Try
    End Function
    Public Function LISTAR_TODAS_SUS_CONTAS_PAI_DE_UMA_CONTA(ByVal Conta50 As Integer) As List(Of SubContaPAI)
        Dim conn As OleDbConnection = New OleDbConnection
        Dim comm As OleDbCommand = New OleDbCommand
        conn.ConnectionString = String_de_conexao_local80
        conn.Open()
        Try

        ' Filters on the concatenated Conta50. For example, 62 gives WHERE Conta = 62, so no
        ' parameter is needed.
        Dim commandText As String = "SELECT Conta, SubcontaPai, Designacao, Natureza FROM tb09SubcontasPai WHERE Conta = " & Conta50 & ""
        comm.CommandText = commandText
        comm.CommandType = CommandType.Text
        comm.Connection = conn
        Dim rdr As OleDbDataReader = comm.ExecuteReader()
        Dim load As New List(Of SubContaPAI)
        Dim i As Integer = 1
        ' Each row triggers its own Conta lookup to set CodigoClasse. A Conta with five sub
        ' accounts therefore costs one query here plus five lookups. With no match the list comes
        ' back empty.
        Do While rdr.Read()
            Dim d As New SubContaPAI(Me.String_de_conexao_local80)
            d.Conta = rdr.GetInt32(0)
            d.Sub_Conta_Pai = rdr.GetString(1)
            d.Designacao = rdr.GetString(2)
            d.Natureza = rdr.GetString(3)
            Dim TemDeClasse As New Conta(Me.String_de_conexao_local80)
            Dim TemDeClasse2 As New Conta(Me.String_de_conexao_local80)
            TemDeClasse2 = TemDeClasse.BUSCAR_UMA_CONTA(d.Conta)
            d.CodigoClasse = TemDeClasse2.Classe_
            load.Add(d)
            i += 1
        Loop
        Return load
        Finally
            conn.Close()
        End Try
    End Function
    Public Function LISTAR_SUB_CONTAS_STRING_PAI_DE_UMA_CONTA(ByVal Conta50 As Integer) As List(Of String)
        Dim conn As OleDbConnection = New OleDbConnection
        Dim comm As OleDbCommand = New OleDbCommand
        conn.ConnectionString = String_de_conexao_local80
        conn.Open()
        Try

        ' Returns only the SubcontaPai codes for the Conta, in provider order, because the query
        ' has no ORDER BY.
        Dim commandText As String = "SELECT SubcontaPai FROM tb09SubcontasPai WHERE Conta = " & Conta50 & ""
        comm.CommandText = commandText
        comm.CommandType = CommandType.Text
        comm.Connection = conn
        Dim rdr As OleDbDataReader = comm.ExecuteReader()
        Dim load As New List(Of String)
        Dim i As Integer = 1
        Do While rdr.Read()
            load.Add(rdr.GetString(0))
        Loop
        Return load
        Finally
            conn.Close()
        End Try
    End Function
    Public Function BUSCAR_NUMERACAO_PARA_NOVA_SUB_CONTA_PAI_DESTA_CONTA(ByVal Conta50 As Integer) As Integer
        Dim conn As OleDbConnection = New OleDbConnection
        Dim comm As OleDbCommand = New OleDbCommand
        conn.ConnectionString = String_de_conexao_local80
        conn.Open()
        Try

        ' The next number is the row count plus one. For example, three rows for Conta 62 give 3,
        ' and the function returns 4. A Conta with no rows gives 0, so it returns 1.
        Dim commandText As String = "SELECT count(SubContaPai) FROM tb09SubcontasPai where Conta = " & Conta50 & ""
        comm.CommandText = commandText
        comm.CommandType = CommandType.Text
        comm.Connection = conn
        Dim rdr As OleDbDataReader = comm.ExecuteReader()
        rdr.Read()
        Dim nova_numeracao As Integer = rdr.GetInt32(0)
        Return nova_numeracao + 1
        Finally
            conn.Close()
        End Try
    End Function
    Public Function LISTAR_NOMES_DE_SUB_CONTAS_PAI(ByVal Conta50 As Integer) As List(Of String)
        Dim conn As OleDbConnection = New OleDbConnection
        Dim comm As OleDbCommand = New OleDbCommand
        conn.ConnectionString = String_de_conexao_local80
        conn.Open()
        Try

        ' Returns the Designacao texts for the Conta, with no ORDER BY. Matching them to the codes
        ' from LISTAR_SUB_CONTAS_STRING_PAI_DE_UMA_CONTA by index assumes both queries return the
        ' rows in the same order.
        Dim commandText As String = "SELECT Designacao FROM tb09SubcontasPai WHERE Conta = " & Conta50 & ""
        comm.CommandText = commandText
        comm.CommandType = CommandType.Text
        comm.Connection = conn
        Dim rdr As OleDbDataReader = comm.ExecuteReader()
        Dim load As New List(Of String)
        Dim i As Integer = 1
        Do While rdr.Read()
            load.Add(rdr.GetString(0))
        Loop
        Return load
        Finally
            conn.Close()
        End Try
    End Function
End Class
