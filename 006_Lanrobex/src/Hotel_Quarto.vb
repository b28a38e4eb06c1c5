''' <summary>
''' Reads and writes room records in the tb04Quartos table of an OLE DB database, and also reads
''' category prices and category names from tb04CategoriaQuartos. Each instance keeps only the
''' connection string given to its constructor. Every method opens its own connection, runs one SQL
''' command and closes the connection on its normal path, so the methods can be called in any order.
''' Query methods return new Hotel_Quarto objects filled from rows and given the same connection
''' string, so a returned room can make further calls itself. Write methods report their outcome
''' through message boxes instead of return values.
''' </summary>
Public Class Hotel_Quarto

    ''' <summary>
    ''' Only LISTAR_QUARTOS sets this, to the room's 1-based position in that result; other methods
    ''' leave it Nothing.
    ''' </summary>
    Public Property Numero As String
    Public Property Codigo_Quarto As String
    Public Property Codigo_Categoria_Quarto As String
    Public Property Designacao As String
    Public Property Estado As String
    Public Property Comentario As String

    ''' <summary>
    ''' Each method connects with this string, so it must be set through the constructor before any
    ''' call.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50

    End Sub

    ''' <summary>
    ''' The locals below named like the properties hold only "?" placeholders; they shadow the
    ''' instance properties, which this method never reads or writes. The same applies to the Estado
    ''' parameter, whose value is bound as given.
    ''' </summary>
    Public Sub ADICIONAR(ByVal Codigo_Categoria_Quarto50 As String, ByVal Designacao50 As String, ByVal Estado As String, ByVal Comentario50 As String)
        'Obter Codigo 
        Dim Numeracao As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(Me.String_de_conexao_local80, "tb04Quartos", "Numeracao")
        ' The code is "Qt0" followed by the new number, so 12 gives "Qt012" and 105 gives
        ' "Qt0105". The same number is also stored in the Numeracao column.
        Dim Codigo As String = "Qt0" & Numeracao

        Dim OleDbConnection As New System.Data.OleDb.OleDbConnection
        Dim OleDbCommand As New System.Data.OleDb.OleDbCommand
        Dim SQL As String

        ' Numeracao is written into the SQL text as a literal number; every other value goes in
        ' through a "?" placeholder.
        Dim Numeracao_Coloca As String = Numeracao
        Dim Codigoo As String = "?"
        Dim Codigo_Categoria_Quarto As String = "?"
        Dim Designacao As String = "?"
        ' The trailing comma is needed because Comentario is appended later with no separator of
        ' its own.
        Dim Estado_coloca As String = "?,"
        Dim Comentario As String = "?"


        OleDbConnection.ConnectionString = Me.String_de_conexao_local80
        OleDbConnection.Open()

        Dim Campos As String
        Campos =
            "Numeracao, " &
            "CodigoQuarto, " &
            "CodigoCategoriaQuarto, " &
            "Designacao, " &
            "Estado, " &
            "Comentario"


        Dim Valores, Campos_Valores As String
        ' With Numeracao 12, Campos_Valores becomes "12, ?, ?, ?, ?,?": the number followed by
        ' five placeholders, one for each parameter added below.
        Valores = "" & Numeracao_Coloca & ", " & Codigoo & ", " & Codigo_Categoria_Quarto & ", " & Designacao & ", " & Estado_coloca
        Campos_Valores = Valores & Comentario

        SQL = "INSERT INTO tb04Quartos (" & Campos & ") VALUES (" & Campos_Valores & ")"
        SQL = SQL

        OleDbCommand.CommandText = SQL
        OleDbCommand.CommandType = CommandType.Text
        OleDbCommand.Connection = OleDbConnection
        ' OLE DB binds "?" placeholders by position, and the "@" names are only labels. These five
        ' calls must therefore stay in the column order of Campos after Numeracao. Null arguments
        ' are stored as empty strings.
        OleDbCommand.Parameters.AddWithValue("@CodigoQuarto", Codigo)
        OleDbCommand.Parameters.AddWithValue("@CodigoCategoriaQuarto", If(Codigo_Categoria_Quarto50, ""))
        OleDbCommand.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))
        OleDbCommand.Parameters.AddWithValue("@Estado", If(Estado, ""))
        OleDbCommand.Parameters.AddWithValue("@Comentario", If(Comentario50, ""))

        ' ExecuteReader runs the INSERT and the reader is never read. The success message appears
        ' whenever no exception was thrown.
        Dim OleDbDataReader As OleDb.OleDbDataReader = OleDbCommand.ExecuteReader()

        MessageBox.Show("ADICIONADA COM SUCESSO")

        OleDbConnection.Close()

    End Sub

    ''' <summary>
    ''' Changes the category, designation and comment of the room with the given code. Estado is
    ''' left untouched here and changes only through ABRIR_OU_FECHAR_UM_QUARTO.
    ''' </summary>
    Public Sub ACTUALIZAR(ByVal Codigo_Qurto50 As String, ByVal CodigoCategoria_Quarto50 As String, ByVal Designacao50 As String, ByVal Comentario50 As String)

        Dim Actualizacao_campoEstado As String
        Dim Actualizacao_campoEstadoBase As String
        Dim Actualizacao_campoCategoria As String
        Dim Actualizacao_campoComentario As String

        Dim Condicao_update As String

        Dim OleDbConnection As New System.Data.OleDb.OleDbConnection
        Dim OleDbCommand As New System.Data.OleDb.OleDbCommand
        Dim SQL As String

        OleDbConnection.ConnectionString = Me.String_de_conexao_local80
        OleDbConnection.Open()

        Actualizacao_campoCategoria = "CodigoCategoriaQuarto = ?,"
        Actualizacao_campoEstadoBase = "Designacao = ?,"
        Actualizacao_campoComentario = "Comentario = ?"

        Actualizacao_campoEstado = Actualizacao_campoCategoria & Actualizacao_campoEstadoBase

        ' This yields "CodigoCategoriaQuarto = ?,Designacao = ?,Comentario = ?", with the code
        ' placeholder added by the WHERE clause below.
        Condicao_update = Actualizacao_campoEstado & Actualizacao_campoComentario


        SQL = "UPDATE tb04Quartos SET " & Condicao_update & " WHERE CodigoQuarto = ?"

        OleDbCommand.CommandText = SQL
        OleDbCommand.CommandType = CommandType.Text
        OleDbCommand.Connection = OleDbConnection
        ' The four parameters follow the order of the four "?" marks: the three SET values first,
        ' then the room code for WHERE.
        OleDbCommand.Parameters.AddWithValue("@CodigoCategoriaQuarto", If(CodigoCategoria_Quarto50, ""))
        OleDbCommand.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))
        OleDbCommand.Parameters.AddWithValue("@Comentario", If(Comentario50, ""))
        OleDbCommand.Parameters.AddWithValue("@CodigoQuarto", If(Codigo_Qurto50, ""))

        Dim OleDbDataReader As OleDb.OleDbDataReader = OleDbCommand.ExecuteReader()
        ' For an UPDATE, RecordsAffected is the number of rows changed, which is 0 when no room
        ' has this code.
        Dim Registos As Integer = OleDbDataReader.RecordsAffected

        ' "Not Registos < 1" is true for one or more changed rows.
        If Not Registos < 1 Then
            MessageBox.Show("ACTUALIZADO COM SUCESSO")
        Else
            MessageBox.Show("O Operação sem sucesso!")
        End If


        OleDbConnection.Close()

    End Sub

    ''' <summary>
    ''' Writes the given Estado value verbatim to the room with the given code. No value is checked,
    ''' so any string is accepted as a state.
    ''' </summary>
    Public Sub ABRIR_OU_FECHAR_UM_QUARTO(ByVal Codigo_Qurto50 As String, ByVal Estado50 As String)


        Dim Estado As String
        Dim Actualizacao_campoEstadoBase As String
        Dim Actualizacao_campoEstado As String
        Dim Actualizacao_campoCodigoBase As String

        Dim Condicao_update As String

        Dim OleDbConnection As New System.Data.OleDb.OleDbConnection
        Dim OleDbCommand As New System.Data.OleDb.OleDbCommand
        Dim SQL As String

        OleDbConnection.ConnectionString = Me.String_de_conexao_local80
        OleDbConnection.Open()

        Estado = "Estado = ?"
        Actualizacao_campoEstadoBase = ""
        Actualizacao_campoEstado = ""
        Actualizacao_campoCodigoBase = ""

        ' The other pieces are empty, so the SET clause is just "Estado = ?".
        Condicao_update = Estado & Actualizacao_campoEstado & Actualizacao_campoCodigoBase

        SQL = "UPDATE tb04Quartos SET " & Condicao_update & " WHERE CodigoQuarto = ?"

        OleDbCommand.CommandText = SQL
        OleDbCommand.CommandType = CommandType.Text
        OleDbCommand.Connection = OleDbConnection
        OleDbCommand.Parameters.AddWithValue("@Estado", If(Estado50, ""))
        ' State comes first and code second, matching the SET placeholder and then the WHERE
        ' placeholder.
        OleDbCommand.Parameters.AddWithValue("@CodigoQuarto", If(Codigo_Qurto50, ""))

        Dim OleDbDataReader As OleDb.OleDbDataReader = OleDbCommand.ExecuteReader()
        Dim Registos As Integer = OleDbDataReader.RecordsAffected

        If Not Registos < 1 Then
            MessageBox.Show("Sucesso!")

        Else
            MessageBox.Show("O Operação sem sucesso!")
        End If


        OleDbConnection.Close()

    End Sub

    ''' <summary>
    ''' Returns the first matching row as a new room. The result of Read is not checked, so when no
    ''' room matches, GetString throws; a DBNull column throws too. Either way Finally still closes
    ''' the connection. Numero is not set on the returned room.
    ''' </summary>
    Public Function BUSCAR_UM_QUARTO(ByVal Codigo_Quarto50 As String) As Hotel_Quarto
        Dim OleDbConnection As New System.Data.OleDb.OleDbConnection
        Dim OleDbCommand As New System.Data.OleDb.OleDbCommand
        Dim SQL As String

        OleDbConnection.ConnectionString = Me.String_de_conexao_local80
        OleDbConnection.Open()

        SQL = "SELECT " &
        "CodigoQuarto, " &
        "CodigoCategoriaQuarto, " &
        "Designacao, " &
        "Estado, " &
        "Comentario " &
        "FROM tb04Quartos WHERE CodigoQuarto = ?"
        SQL = SQL

        OleDbCommand.CommandText = SQL
        OleDbCommand.CommandType = CommandType.Text
        OleDbCommand.Connection = OleDbConnection
        OleDbCommand.Parameters.AddWithValue("@CodigoQuarto", If(Codigo_Quarto50, ""))

        Try
        Dim OleDbDataReader As OleDb.OleDbDataReader = OleDbCommand.ExecuteReader()
        OleDbDataReader.Read()


        Dim Hotel_Quarto As New Hotel_Quarto(Me.String_de_conexao_local80)

        Hotel_Quarto.Codigo_Quarto = OleDbDataReader.GetString(0)
        Hotel_Quarto.Codigo_Categoria_Quarto = OleDbDataReader.GetString(1)
        Hotel_Quarto.Designacao = OleDbDataReader.GetString(2)
        Hotel_Quarto.Estado = OleDbDataReader.GetString(3)
        Hotel_Quarto.Comentario = OleDbDataReader.GetString(4)

        Return Hotel_Quarto
        Finally
            OleDbConnection.Close()
        End Try

    End Function

    ''' <summary>
    ''' Finds a room code by its designation. If several rooms share the designation, only the first
    ''' row the provider returns is used. If none matches, GetString throws.
    ''' </summary>
    Public Function BUSCAR_Codigo_DE_UM_QUARTO(ByVal Designacao50 As String) As String
        Dim OleDbConnection As New System.Data.OleDb.OleDbConnection
        Dim OleDbCommand As New System.Data.OleDb.OleDbCommand
        Dim SQL As String

        OleDbConnection.ConnectionString = Me.String_de_conexao_local80
        OleDbConnection.Open()

        SQL = "SELECT CodigoQuarto FROM tb04Quartos WHERE Designacao = ?"
        SQL = SQL

        OleDbCommand.CommandText = SQL
        OleDbCommand.CommandType = CommandType.Text
        OleDbCommand.Connection = OleDbConnection
        OleDbCommand.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))

        Try
        Dim OleDbDataReader As OleDb.OleDbDataReader = OleDbCommand.ExecuteReader()
        OleDbDataReader.Read()

        Dim Codigo_Quarto As String
        Codigo_Quarto = OleDbDataReader.GetString(0)


        Return Codigo_Quarto
        Finally
            OleDbConnection.Close()
        End Try

    End Function

    ''' <summary>
    ''' Returns the Estado column of the first room with this designation; the local named
    ''' Codigo_Quarto holds that state, not a code. If no room matches, GetString throws.
    ''' </summary>
    Public Function BUSCAR_ESTADO_DO_QUARTO_POR_NOME(ByVal Designacao50 As String) As String
        Dim OleDbConnection As New System.Data.OleDb.OleDbConnection
        Dim OleDbCommand As New System.Data.OleDb.OleDbCommand
        Dim SQL As String

        OleDbConnection.ConnectionString = Me.String_de_conexao_local80
        OleDbConnection.Open()
        SQL = "SELECT Estado FROM tb04Quartos WHERE Designacao = ?"
        SQL = SQL

        OleDbCommand.CommandText = SQL
        OleDbCommand.CommandType = CommandType.Text
        OleDbCommand.Connection = OleDbConnection
        OleDbCommand.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))

        Try
        Dim OleDbDataReader As OleDb.OleDbDataReader = OleDbCommand.ExecuteReader()
        OleDbDataReader.Read()

        Dim Codigo_Quarto As String
        Codigo_Quarto = OleDbDataReader.GetString(0)


        Return Codigo_Quarto
        Finally
            OleDbConnection.Close()
        End Try
    End Function

    ''' <summary>
    ''' The reverse of BUSCAR_Codigo_DE_UM_QUARTO: it reads the designation of the first row
    ''' matching the code, and throws when no row matches.
    ''' </summary>
    Public Function BUSCAR_NOME_DE_UM_QUARTO(ByVal Codigo_Quarto50 As String) As String
        Dim OleDbConnection As New System.Data.OleDb.OleDbConnection
        Dim OleDbCommand As New System.Data.OleDb.OleDbCommand
        Dim SQL As String

        OleDbConnection.ConnectionString = Me.String_de_conexao_local80
        OleDbConnection.Open()

        SQL = "SELECT Designacao FROM tb04Quartos WHERE CodigoQuarto = ?"
        SQL = SQL

        OleDbCommand.CommandText = SQL
        OleDbCommand.CommandType = CommandType.Text
        OleDbCommand.Connection = OleDbConnection
        OleDbCommand.Parameters.AddWithValue("@CodigoQuarto", If(Codigo_Quarto50, ""))

        Try
        Dim OleDbDataReader As OleDb.OleDbDataReader = OleDbCommand.ExecuteReader()
        OleDbDataReader.Read()

        Dim Designacao As String
        Designacao = OleDbDataReader.GetString(0)

        Return Designacao
        Finally
            OleDbConnection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Reads the hour and day prices and costs from the category the room belongs to. Listing both
    ''' tables with the equality in WHERE acts as an inner join. GetDouble needs the four columns to
    ''' hold Double values, and a room code with no match makes the read throw.
    ''' </summary>
    Public Function DETALHAR_FINANCEIRAMENTE_UM_QUARTO(ByVal Codigo_Quarto50 As String) As Hospedaria_Detalhes_Quarto
        Dim OleDbConnection As New System.Data.OleDb.OleDbConnection
        Dim OleDbCommand As New System.Data.OleDb.OleDbCommand

        Dim SQL As String

        OleDbConnection.ConnectionString = Me.String_de_conexao_local80
        OleDbConnection.Open()

        'Obter dados vizualizar
        Dim Condicao_JOIN As String
        ' For code "Qt012", only the category row whose CodigoCategoriaQuarto equals that room's
        ' category is kept.
        Condicao_JOIN = "A.CodigoCategoriaQuarto = B.CodigoCategoriaQuarto" _
        & " AND B.CodigoQuarto = ?"


        Dim Campos_Valores As String
        Campos_Valores =
            "A.PrecoHora, " &
            "A.PrecoDia, " &
            "A.CustoMercadoriaHora, " &
            "A.CustoMercadoriaDia"

        SQL = "SELECT " & Campos_Valores & " FROM tb04CategoriaQuartos as A, tb04Quartos as B WHERE " & Condicao_JOIN & ""
        SQL = SQL

        OleDbCommand.CommandText = SQL
        OleDbCommand.CommandType = CommandType.Text
        OleDbCommand.Connection = OleDbConnection
        OleDbCommand.Parameters.AddWithValue("@CodigoQuarto", If(Codigo_Quarto50, ""))

        Try
        Dim OleDbDataReader As OleDb.OleDbDataReader = OleDbCommand.ExecuteReader()

        OleDbDataReader.Read()

        Dim Hospedaria_Detalhes_Quarto As New Lanrobex.Hospedaria_Detalhes_Quarto

        Hospedaria_Detalhes_Quarto.Preco_Hora = OleDbDataReader.GetDouble(0)
        Hospedaria_Detalhes_Quarto.Preco_Dia = OleDbDataReader.GetDouble(1)
        Hospedaria_Detalhes_Quarto.Custo_M_V_Hora = OleDbDataReader.GetDouble(2)
        Hospedaria_Detalhes_Quarto.Custo_M_V_Dia = OleDbDataReader.GetDouble(3)

        Return Hospedaria_Detalhes_Quarto
        Finally
            OleDbConnection.Close()
        End Try

    End Function

    ''' <summary>
    ''' Returns every room designation in the order the provider yields them. An empty table gives
    ''' an empty list.
    ''' </summary>
    Public Function LISTAR_NOMES_DE_QUARTOS() As List(Of String)
        Dim OleDbConnection As New System.Data.OleDb.OleDbConnection
        Dim OleDbCommand As New System.Data.OleDb.OleDbCommand
        Dim SQL As String
        Dim Condicao_campos As String
        Dim Condicao_valores As String
        Dim Campos_a_Buscar As String

        OleDbConnection.ConnectionString = Me.String_de_conexao_local80
        OleDbConnection.Open()

        Condicao_campos = "Designacao"
        Condicao_valores = ""
        Campos_a_Buscar = Condicao_campos & Condicao_valores
        SQL = "SELECT " & Campos_a_Buscar & " FROM tb04Quartos"
        SQL = SQL

        OleDbCommand.CommandText = SQL
        OleDbCommand.CommandType = CommandType.Text
        OleDbCommand.Connection = OleDbConnection


        Dim OleDbDataReader As OleDb.OleDbDataReader = OleDbCommand.ExecuteReader()

        Dim ListadeQuartos As New List(Of String)
        Dim Designacao As String

        While OleDbDataReader.Read

            Designacao = OleDbDataReader.GetString(0)

            ListadeQuartos.Add(Designacao)

        End While

        OleDbConnection.Close()

        Return ListadeQuartos

    End Function

    ''' <summary>
    ''' Returns every room as a full object, numbered by its position in the result.
    ''' </summary>
    Public Function LISTAR_QUARTOS() As List(Of Hotel_Quarto)
        Dim OleDbConnection As New System.Data.OleDb.OleDbConnection
        Dim OleDbCommand As New System.Data.OleDb.OleDbCommand
        Dim SQL As String
        Dim Condicao_campos As String
        Dim Condicao_valores As String
        Dim Campos_a_Buscar As String

        OleDbConnection.ConnectionString = Me.String_de_conexao_local80
        OleDbConnection.Open()

        Condicao_campos =
            "CodigoQuarto, " &
            "CodigoCategoriaQuarto, " &
            "Designacao, " &
            "Estado, " &
            "Comentario"

        Condicao_valores = ""
        Campos_a_Buscar = Condicao_campos & Condicao_valores
        SQL = "SELECT " & Campos_a_Buscar & " FROM tb04Quartos"
        SQL = SQL

        OleDbCommand.CommandText = SQL
        OleDbCommand.CommandType = CommandType.Text
        OleDbCommand.Connection = OleDbConnection


        Dim OleDbDataReader As OleDb.OleDbDataReader = OleDbCommand.ExecuteReader()

        Dim ListadeQuartos As New List(Of Hotel_Quarto)
        Dim Numero As Integer = 0

        While OleDbDataReader.Read

            ' Numero counts rows from 1, so the third row read gets 3.
            Numero = Numero + 1

            Dim Hotel_Quarto As New Hotel_Quarto(Me.String_de_conexao_local80)
            ' The Integer converts to the String property, so 3 becomes "3". It is the position in
            ' this list, not the stored Numeracao column.
            Hotel_Quarto.Numero = Numero
            Hotel_Quarto.Codigo_Quarto = OleDbDataReader.GetString(0)
            Hotel_Quarto.Codigo_Categoria_Quarto = OleDbDataReader.GetString(1)
            Hotel_Quarto.Designacao = OleDbDataReader.GetString(2)
            Hotel_Quarto.Estado = OleDbDataReader.GetString(3)
            Hotel_Quarto.Comentario = OleDbDataReader.GetString(4)
            ListadeQuartos.Add(Hotel_Quarto)

        End While

        OleDbConnection.Close()

        Return ListadeQuartos

    End Function

    ''' <summary>
    ''' Returns the designation of every row in tb04CategoriaQuartos, which holds category names
    ''' rather than room names, in provider order.
    ''' </summary>
    Public Function LISTARNOMES_DE_CATEGORIAS() As List(Of String)

        Dim OleDbConnection As New System.Data.OleDb.OleDbConnection
        Dim OleDbCommand As New System.Data.OleDb.OleDbCommand
        Dim SQL As String
        Dim Condicao_campos As String
        Dim Condicao_valores As String
        Dim Campos_a_Buscar As String

        OleDbConnection.ConnectionString = Me.String_de_conexao_local80
        OleDbConnection.Open()

        Condicao_campos = "Designacao"
        Condicao_valores = ""
        Campos_a_Buscar = Condicao_campos & Condicao_valores
        SQL = "SELECT " & Campos_a_Buscar & " FROM tb04CategoriaQuartos"
        SQL = SQL

        OleDbCommand.CommandText = SQL
        OleDbCommand.CommandType = CommandType.Text
        OleDbCommand.Connection = OleDbConnection

        Dim OleDbDataReader As OleDb.OleDbDataReader = OleDbCommand.ExecuteReader()

        Dim ListadeQuartos As New List(Of String)
        Dim Numero As Integer = 0

        Dim Designacao As String
        While OleDbDataReader.Read

            Numero = Numero + 1
            Designacao = OleDbDataReader.GetString(0)
            ListadeQuartos.Add(Designacao)

        End While

        OleDbConnection.Close()

        Return ListadeQuartos

    End Function

End Class
