' Represents one tax row from tb100Impostos and also reads and updates that table through OleDb.
' An instance is built with a connection string. Each query method opens its own connection from
' that string, runs one text command with positional ? parameters and closes the connection before
' returning. The single-record lookups join tb100Impostos with tb100CategoriaImpostos, copy the
' first row's twelve columns into a new Imposto that carries the same connection string, and
' return it; LISTAR_TODOS runs the code lookup once per row. Actualiar and DESACTIVAR report
' success only when exactly one row changes, and the remaining methods return lists or single
' strings read from one column.
Imports System.Data
Imports System.Data.OleDb

Public Class Imposto

    ''' <summary>
    ''' Only LISTAR_TODOS sets this, to the record's 1-based position in its result; the lookups
    ''' leave it at 0.
    ''' </summary>
    Public Property Numeracao As Integer
    Public Property CodigoCategoriaImposto As String
    Public Property PaisDoImposto As String
    Public Property CodigoDoImpostoAGT1 As String
    ''' <summary>
    ''' Holds the table's CodigoImposto column, the key that Actualiar, DESACTIVAR and
    ''' BUSCAR_UM_IMPOSTO_POR_CODIGO match on.
    ''' </summary>
    Public Property CodigoDoImpostoJalnevan1 As String
    Public Property DescricaoDoImposto As String
    ''' <summary>
    ''' Comes from the Designacao of the joined row in tb100CategoriaImpostos, not from
    ''' tb100Impostos.
    ''' </summary>
    Public Property Nome_Categoria As String
    Public Property DataDeFimDeVigencia As DateTime
    Public Property TaxaDoImposto As Double
    ''' <summary>
    ''' Maps to the EhEstatico column; Actualiar writes it and the lookups read it with CBool.
    ''' </summary>
    Public Property Eh_estatico As Boolean
    Public Property MontanteDoImposto As Double
    Public Property Estado As String
    Public Property Excluido As String
    ''' <summary>
    ''' Connection string given to the constructor. Each query method opens a new OleDbConnection
    ''' from it, and records returned by the lookups are built with the same string, so they can run
    ''' queries too.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' Only stores the connection string; no connection is opened until a query method runs.
    ''' </summary>
    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Public Shared Function ADICIONAR(Id_Cat50 As String, Designacao50 As String, Taxa80 As Double, Montante50 As Double) As String
        MessageBox.Show("Não é permitido eliminar, por que´~oes de segurança!")
    End Function

    Public Function Actualiar(Id_Imposto80 As String, Designacao50 As String, Taxa80 As Double, Eh_Estatico50 As Boolean, Montante50 As Double, Estado50 As String) As Boolean
        ' Each fragment ends in a comma, so joined together they form one SET list of five
        ' placeholders. The WHERE key placeholder comes last, which fixes the order in which the
        ' parameters must be added.
        Dim t1 As String = "DescricaoDoImposto = ?,"

        Dim t2 As String = "TaxaDoImposto = ?, EhEstatico = ?,"
        Dim t3 As String = "MontanteDoImposto = ?, Estado = ?"

        Dim t4 As String = t1 & t2 & t3

        Dim t5 As String = " WHERE CodigoImposto = ?"

        Dim Queri As String = "UPDATE tb100Impostos SET " & t4 & "" & t5 & ""

        Dim Conn As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Dim Read As OleDbDataReader
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()

        Cmd.CommandText = Queri
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn
        ' OleDb binds ? placeholders by position, not by name, so these six AddWithValue calls
        ' follow the SET order and end with the key; null strings are sent as String.Empty.
        Cmd.Parameters.AddWithValue("?", If(Designacao50, String.Empty))
        Cmd.Parameters.AddWithValue("?", Taxa80)
        Cmd.Parameters.AddWithValue("?", Eh_Estatico50)
        Cmd.Parameters.AddWithValue("?", Montante50)
        Cmd.Parameters.AddWithValue("?", If(Estado50, String.Empty))
        Cmd.Parameters.AddWithValue("?", If(Id_Imposto80, String.Empty))
        ' The UPDATE runs through ExecuteReader, and RecordsAffected gives the number of rows it
        ' changed.
        Read = Cmd.ExecuteReader
        Dim affectedRows As Integer = Read.RecordsAffected

        Conn.Close()
        ' True only when exactly one row matched; a missing code gives 0 and a duplicated code
        ' gives more than 1, and both return False.
        If affectedRows = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Writes Valor50 into Estado for the row with the given CodigoImposto. Any string is accepted,
    ''' so the value passed decides whether the row still satisfies the Estado = 'Activo' filter
    ''' used by the name lists.
    ''' </summary>
    Public Function DESACTIVAR(Codigo_Imposto50 As String, Valor50 As String) As Boolean
        Dim Queri As String = "UPDATE tb100Impostos SET Estado = ? WHERE CodigoImposto = ?"
        Dim Conn As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Dim Read As OleDbDataReader
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()

        Cmd.CommandText = Queri
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn
        ' The new value goes first because Estado's placeholder comes before the WHERE
        ' placeholder.
        Cmd.Parameters.AddWithValue("?", If(Valor50, String.Empty))
        Cmd.Parameters.AddWithValue("?", If(Codigo_Imposto50, String.Empty))
        Read = Cmd.ExecuteReader()
        Dim affectedRows As Integer = Read.RecordsAffected

        Conn.Close()
        If affectedRows = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Matches DescricaoDoImposto exactly; if several rows share a description, only the first row
    ''' the reader yields is used.
    ''' </summary>
    Public Function BUSCAR_UM_IMPOSTO_POR_NOME(ByVal Nome_do_Imposto50 As String) As Imposto
        Dim Colunas1 As String = "I.CodigoCategoriaImposto, I.CodigoImposto, I.PaisDoImposto, I.CodigoImpostoAGT,"
        Dim Colunas2 As String = "I.DescricaoDoImposto, I.DataDeFimDeVigencia, I.TaxaDoImposto, I.EhEstatico, I.MontanteDoImposto, I.Excluido, I.Estado,"
        Dim Colunas3 As String = "C.Designacao"

        Dim Colunas As String = Colunas1 + Colunas2 + Colunas3

        ' The comma join plus the equality in the WHERE clause acts as an inner join, so a tax
        ' whose CodigoCategoriaImposto has no row in tb100CategoriaImpostos is not found.
        Dim Tabelas As String = "tb100Impostos as I, tb100CategoriaImpostos as C"

        Dim CondicaoDeBusca As String = " where I.CodigoCategoriaImposto = C.CodigoCategoriaImposto and I.DescricaoDoImposto = ?"
        Dim Queri As String = "SELECT " & Colunas & " FROM " & Tabelas & "" & CondicaoDeBusca & ""

        Dim Conn As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Dim Read As OleDbDataReader
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        ' The Try starts after Conn.Open, so once the connection is open the Finally closes it on
        ' every path, including when a read or cast below throws.
        Try

        Cmd.CommandText = Queri
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn
        Cmd.Parameters.AddWithValue("?", If(Nome_do_Imposto50, String.Empty))
        Read = Cmd.ExecuteReader
        ' The Boolean from Read is not checked; with no matching row, the indexed reads below
        ' throw instead of returning Nothing.
        Read.Read()

        ' Indexes 0 to 11 follow the SELECT list: index 1 is CodigoImposto, which goes into
        ' CodigoDoImpostoJalnevan1, and index 11 is the category's Designacao. CStr, CDate and
        ' CDbl throw on DBNull, so every selected column must hold a value.
        Dim Imposto As New Imposto(String_de_conexao_local80)
        Imposto.CodigoCategoriaImposto = CStr(Read(0))
        Imposto.CodigoDoImpostoJalnevan1 = CStr(Read(1))
        Imposto.PaisDoImposto = CStr(Read(2))
        Imposto.CodigoDoImpostoAGT1 = CStr(Read(3))
        Imposto.DescricaoDoImposto = CStr(Read(4))
        Imposto.DataDeFimDeVigencia = CDate(Read(5))
        Imposto.TaxaDoImposto = CDbl(Read(6))
        Imposto.Eh_estatico = CBool(Read(7))
        Imposto.MontanteDoImposto = CDbl(Read(8))
        Imposto.Excluido = CStr(Read(9))
        Imposto.Estado = CStr(Read(10))
        Imposto.Nome_Categoria = CStr(Read(11))
        Return Imposto
        Finally
            Conn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Same query and mapping as the name lookup, keyed on CodigoImposto; LISTAR_TODOS calls this
    ''' once per listed code.
    ''' </summary>
    Public Function BUSCAR_UM_IMPOSTO_POR_CODIGO(Codigo_do_Imposto50 As String) As Imposto
        Dim Colunas1 As String = "I.CodigoCategoriaImposto, I.CodigoImposto, I.PaisDoImposto, I.CodigoImpostoAGT,"
        Dim Colunas2 As String = "I.DescricaoDoImposto, I.DataDeFimDeVigencia, I.TaxaDoImposto, I.EhEstatico, I.MontanteDoImposto, I.Excluido, I.Estado,"
        Dim Colunas3 As String = "C.Designacao"

        Dim Colunas As String = Colunas1 + Colunas2 + Colunas3

        Dim Tabelas As String = "tb100Impostos as I, tb100CategoriaImpostos as C"

        Dim CondicaoDeBusca As String = " where I.CodigoCategoriaImposto = C.CodigoCategoriaImposto and I.CodigoImposto = ?"
        Dim Queri As String = "SELECT " & Colunas & " FROM " & Tabelas & "" & CondicaoDeBusca & ""

        Dim Conn As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Dim Read As OleDbDataReader
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        Try

        Cmd.CommandText = Queri
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn
        Cmd.Parameters.AddWithValue("?", If(Codigo_do_Imposto50, String.Empty))
        Read = Cmd.ExecuteReader
        Read.Read()

        Dim Imposto As New Imposto(String_de_conexao_local80)
        Imposto.CodigoCategoriaImposto = CStr(Read(0))
        Imposto.CodigoDoImpostoJalnevan1 = CStr(Read(1))
        Imposto.PaisDoImposto = CStr(Read(2))
        Imposto.CodigoDoImpostoAGT1 = CStr(Read(3))
        Imposto.DescricaoDoImposto = CStr(Read(4))
        Imposto.DataDeFimDeVigencia = CDate(Read(5))
        Imposto.TaxaDoImposto = CDbl(Read(6))
        Imposto.Eh_estatico = CBool(Read(7))
        Imposto.MontanteDoImposto = CDbl(Read(8))
        Imposto.Excluido = CStr(Read(9))
        Imposto.Estado = CStr(Read(10))
        Imposto.Nome_Categoria = CStr(Read(11))
        Return Imposto
        Finally
            Conn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Matches on both the category code and CodigoImpostoAGT. The category placeholder comes first
    ''' in the WHERE clause, so Codigo_Categoria50 is added first.
    ''' </summary>
    Public Function BUSCAR_UM_IMPOSTO_POR_CODIGO_DA_CATEGORIA_E_CODIGO_IMPOSTO_AGT(Codigo_Categoria50 As String, ByVal Codigo_Imposto_AGT50 As String) As Imposto
        Dim Colunas1 As String = "I.CodigoCategoriaImposto, I.CodigoImposto, I.PaisDoImposto, I.CodigoImpostoAGT,"
        Dim Colunas2 As String = "I.DescricaoDoImposto, I.DataDeFimDeVigencia, I.TaxaDoImposto, I.EhEstatico, I.MontanteDoImposto, I.Excluido, I.Estado,"
        Dim Colunas3 As String = "C.Designacao"

        Dim Colunas As String = Colunas1 + Colunas2 + Colunas3

        Dim Tabelas As String = "tb100Impostos as I, tb100CategoriaImpostos as C"

        Dim CondicaoDeBusca As String = " where I.CodigoCategoriaImposto = C.CodigoCategoriaImposto and I.CodigoCategoriaImposto = ? AND I.CodigoImpostoAGT = ?"
        Dim Queri As String = "SELECT " & Colunas & " FROM " & Tabelas & "" & CondicaoDeBusca & ""

        Dim Conn As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Dim Read As OleDbDataReader
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        Try

        Cmd.CommandText = Queri
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn
        Cmd.Parameters.AddWithValue("?", If(Codigo_Categoria50, String.Empty))
        Cmd.Parameters.AddWithValue("?", If(Codigo_Imposto_AGT50, String.Empty))
        Read = Cmd.ExecuteReader
        Read.Read()

        Dim Imposto As New Imposto(String_de_conexao_local80)
        Imposto.CodigoCategoriaImposto = CStr(Read(0))
        Imposto.CodigoDoImpostoJalnevan1 = CStr(Read(1))
        Imposto.PaisDoImposto = CStr(Read(2))
        Imposto.CodigoDoImpostoAGT1 = CStr(Read(3))
        Imposto.DescricaoDoImposto = CStr(Read(4))
        Imposto.DataDeFimDeVigencia = CDate(Read(5))
        Imposto.TaxaDoImposto = CDbl(Read(6))
        Imposto.Eh_estatico = CBool(Read(7))
        Imposto.MontanteDoImposto = CDbl(Read(8))
        Imposto.Excluido = CStr(Read(9))
        Imposto.Estado = CStr(Read(10))
        Imposto.Nome_Categoria = CStr(Read(11))
        Return Imposto
        Finally
            Conn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Both arguments are ignored. The WHERE clause holds the literal values 'IVA' and 'ISE', so
    ''' the command has no parameters and always targets the same rows.
    ''' </summary>
    Public Function BUSCAR_UM_IMPOSTO_PADRAO(Codigo_Categoria50 As String, ByVal Codigo_Imposto_AGT50 As String) As Imposto
        Dim Colunas1 As String = "I.CodigoCategoriaImposto, I.CodigoImposto, I.PaisDoImposto, I.CodigoImpostoAGT,"
        Dim Colunas2 As String = "I.DescricaoDoImposto, I.DataDeFimDeVigencia, I.TaxaDoImposto, I.EhEstatico, I.MontanteDoImposto, I.Excluido, I.Estado,"
        Dim Colunas3 As String = "C.Designacao"

        Dim Colunas As String = Colunas1 + Colunas2 + Colunas3

        Dim Tabelas As String = "tb100Impostos as I, tb100CategoriaImpostos as C"

        Dim CondicaoDeBusca As String = " where I.CodigoCategoriaImposto = C.CodigoCategoriaImposto and I.CodigoCategoriaImposto = 'IVA' AND I.CodigoImpostoAGT = 'ISE'"
        Dim Queri As String = "SELECT " & Colunas & " FROM " & Tabelas & "" & CondicaoDeBusca & ""

        Dim Conn As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Dim Read As OleDbDataReader
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()

        Cmd.CommandText = Queri
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn
        Read = Cmd.ExecuteReader
        Read.Read()

        Dim Imposto As New Imposto(String_de_conexao_local80)
        Imposto.CodigoCategoriaImposto = CStr(Read(0))
        Imposto.CodigoDoImpostoJalnevan1 = CStr(Read(1))
        Imposto.PaisDoImposto = CStr(Read(2))
        Imposto.CodigoDoImpostoAGT1 = CStr(Read(3))
        Imposto.DescricaoDoImposto = CStr(Read(4))
        Imposto.DataDeFimDeVigencia = CDate(Read(5))
        Imposto.TaxaDoImposto = CDbl(Read(6))
        Imposto.Eh_estatico = CBool(Read(7))
        Imposto.MontanteDoImposto = CDbl(Read(8))
        Imposto.Excluido = CStr(Read(9))
        Imposto.Estado = CStr(Read(10))
        Imposto.Nome_Categoria = CStr(Read(11))
        Conn.Close()
        Return Imposto
    End Function

    ''' <summary>
    ''' Reads the code of every row not marked Excluido, then builds each full record through
    ''' BUSCAR_UM_IMPOSTO_POR_CODIGO, which opens a second connection while this reader is still
    ''' open. Numeracao gets a running count, so three rows come back numbered 1, 2 and 3 in reader
    ''' order.
    ''' </summary>
    Public Function LISTAR_TODOS() As List(Of Imposto)
        ' Used only to run the per-code lookups; it shares this object's connection string.
        Dim Imposto As New Imposto(String_de_conexao_local80)
        Dim Conn As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Dim Read As OleDbDataReader

        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        Dim Colunas1 As String = "CodigoImposto"
        Dim Colunas2 As String = ""
        Dim Colunas As String = Colunas1 + Colunas2
        Dim CondicaoDeBusca As String = " where Excluido = False"
        Dim Queri As String = "SELECT " & Colunas & " FROM tb100Impostos" & CondicaoDeBusca & ""
        Cmd.CommandText = Queri
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn
        Read = Cmd.ExecuteReader
        Dim Codigo_de_Imposto As String
        Dim Imposto_de_jalnevan As Imposto
        Dim Lista_de_resutados As New List(Of Imposto)
        Dim Contador As Integer = 0
        While Read.Read
            Contador = Contador + 1
            Codigo_de_Imposto = Read.GetString(0)
            Imposto_de_jalnevan = New Imposto(String_de_conexao_local80)
            ' If a code has no joined category row, this lookup throws and the whole listing ends
            ' with that exception.
            Imposto_de_jalnevan = Imposto.BUSCAR_UM_IMPOSTO_POR_CODIGO(Codigo_de_Imposto)
            Imposto_de_jalnevan.Numeracao = Contador
            Lista_de_resutados.Add(Imposto_de_jalnevan)
        End While
        Conn.Close()
        Return Lista_de_resutados
    End Function

    ''' <summary>
    ''' Returns the descriptions of rows that are not excluded and whose Estado is exactly 'Activo',
    ''' in reader order; GetString(0) throws if a description is null.
    ''' </summary>
    Public Function LISTAR_TODOS_NOMES_DE_IMPOSTOS_ACTIVOS() As List(Of String)
        Dim Conn As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Dim Read As OleDbDataReader
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()

        Dim CondicaoDeBusca As String = " where Excluido = False and Estado = 'Activo'"
        Dim Queri As String = "SELECT DescricaoDoImposto FROM tb100Impostos" & CondicaoDeBusca & ""
        Cmd.CommandText = Queri
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn
        Read = Cmd.ExecuteReader

        Dim Nome As String
        Dim Lista_de_Resutados As New List(Of String)

        While Read.Read
            Nome = Read.GetString(0)
            Lista_de_Resutados.Add(Nome)
        End While
        Conn.Close()
        Return Lista_de_Resutados
    End Function

    ''' <summary>
    ''' The query has no WHERE clause, so CodigoImpostoAGT is returned for every row, excluded or
    ''' not, and a repeated code appears as many times as it occurs.
    ''' </summary>
    Public Function LISTAR_TODOS_CODIGO_DE_IMPOSTOS_ACTIVOS() As List(Of String)
        Dim Conn As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Dim Read As OleDbDataReader
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        Dim Queri As String = "SELECT CodigoImpostoAGT FROM tb100Impostos"
        Cmd.CommandText = Queri
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn
        Read = Cmd.ExecuteReader

        Dim Nome As String
        Dim Lista_de_Resutados As New List(Of String)

        While Read.Read
            Nome = Read.GetString(0)
            Lista_de_Resutados.Add(Nome)
        End While
        Conn.Close()
        Return Lista_de_Resutados
    End Function

    ''' <summary>
    ''' Uses the same filter as LISTAR_TODOS_NOMES_DE_IMPOSTOS_ACTIVOS plus CodigoCategoriaImposto =
    ''' 'IVA'.
    ''' </summary>
    Public Function LISTAR_SO_NOMES_DE_IMPOSTOS_DA_CATEGORIA_IVA() As List(Of String)
        Dim Conn As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Dim Read As OleDbDataReader
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()

        Dim CondicaoDeBusca As String = " where Excluido = False and Estado = 'Activo' AND CodigoCategoriaImposto = 'IVA'"
        Dim Queri As String = "SELECT DescricaoDoImposto FROM tb100Impostos" & CondicaoDeBusca & ""
        Cmd.CommandText = Queri
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn
        Read = Cmd.ExecuteReader

        Dim Nome As String
        Dim LISTA_De_Resutados As New List(Of String)

        While Read.Read
            Nome = Read.GetString(0)
            LISTA_De_Resutados.Add(Nome)
        End While
        Conn.Close()
        Return LISTA_De_Resutados
    End Function

    ''' <summary>
    ''' Matches CodigoImposto, the same key as BUSCAR_UM_IMPOSTO_POR_CODIGO, but reads only the
    ''' description. With no match GetString throws, and the Finally still closes the connection.
    ''' </summary>
    Public Function BUSCAR_NOME_POR_CODIGO_SIGE(Codigo50 As String) As String
        Dim Nome As String
        Dim Conn As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Dim Read As OleDbDataReader
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        Try

        Dim Queri As String = "SELECT DescricaoDoImposto FROM tb100Impostos WHERE CodigoImposto = ?"
        Cmd.CommandText = Queri
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn
        Cmd.Parameters.AddWithValue("?", If(Codigo50, String.Empty))
        Read = Cmd.ExecuteReader
        Read.Read()
        Nome = Read.GetString(0)
        Finally
            Conn.Close()
        End Try
        ' Nome is assigned inside the Try, so this Return runs only after the read succeeded.
        Return Nome
    End Function

    ''' <summary>
    ''' Matches CodigoImpostoAGT alone, without the category, so when the same AGT code exists in
    ''' more than one category, the first row returned decides the name.
    ''' </summary>
    Public Function BUSCAR_NOME_POR_CODIGO_AGT(CodigoDoImpostoAGT50 As String) As String
        Dim Nome As String
        Dim Conn As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Dim Read As OleDbDataReader
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()

        Dim Queri As String = "SELECT DescricaoDoImposto FROM tb100Impostos WHERE CodigoImpostoAGT = ?"
        Cmd.CommandText = Queri
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn
        Cmd.Parameters.AddWithValue("?", If(CodigoDoImpostoAGT50, String.Empty))
        Read = Cmd.ExecuteReader
        Read.Read()
        Nome = Read.GetString(0)
        Conn.Close()
        Return Nome
    End Function

    ''' <summary>
    ''' Despite the parameter name, the argument is a description. It is matched against
    ''' DescricaoDoImposto, and the first matching row's CodigoImpostoAGT is returned, the reverse
    ''' of BUSCAR_NOME_POR_CODIGO_AGT.
    ''' </summary>
    Public Function BUSCAR_CODIGO_AGT_POR_NOME(CodigoDoImpostoAGT50 As String) As String
        Dim Nome As String
        Dim Conn As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Dim Read As OleDbDataReader
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()

        Dim Queri As String = "SELECT CodigoImpostoAGT FROM tb100Impostos WHERE DescricaoDoImposto = ?"
        Cmd.CommandText = Queri
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn
        Cmd.Parameters.AddWithValue("?", If(CodigoDoImpostoAGT50, String.Empty))
        Read = Cmd.ExecuteReader
        Read.Read()
        Nome = Read.GetString(0)
        Conn.Close()
        Return Nome
    End Function

    ''' <summary>
    ''' Returns the CodigoCategoriaImposto of the first row whose DescricaoDoImposto equals the
    ''' given name; with no match the read throws.
    ''' </summary>
    Public Function BASCA_ME_O_CODIGO_DA_CATEGORIA_POR_NOME(Nome_do_Imposto50 As String) As String
        Dim Codigo_Da_Categoria As String
        Dim Conn As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Dim Read As OleDbDataReader
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()

        Dim Queri As String = "SELECT CodigoCategoriaImposto FROM tb100Impostos WHERE DescricaoDoImposto = ?"
        Cmd.CommandText = Queri
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn
        Cmd.Parameters.AddWithValue("?", If(Nome_do_Imposto50, String.Empty))
        Read = Cmd.ExecuteReader
        Read.Read()
        Codigo_Da_Categoria = Read.GetString(0)
        Conn.Close()
        Return Codigo_Da_Categoria

    End Function

End Class
