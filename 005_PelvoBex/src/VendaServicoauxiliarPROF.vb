''' <summary>
''' Reads and writes the three comment zones of a service-sale row in tb011VendasServicosprof, keyed
''' by CodigoVendaServico. The lookup opens a connection, runs a one-parameter SELECT and copies the
''' first returned row into a new instance. The two update functions each open their own connection,
''' issue a parameterised UPDATE and report success only when exactly one row changed. No connection
''' or state is kept between calls, so each function stands on its own.
''' </summary>
Public Class VendaServicoauxiliarPROF

    Public Property Codigo_Venda As String
    Public Property Comentario1 As String

    Public Property Comentario2 As String

    Public Property Comentario3 As String

    Public Shared Function BUSCAR_AUX_POR_Codigo_venda_servico1(ByVal Codigo_Servico50 As String) As VendaServicoauxiliarPROF

        Dim Tabela = "tb011VendasServicosprof"
        Dim conex As New System.Data.OleDb.OleDbConnection
        Dim cmd As New System.Data.OleDb.OleDbCommand
        conex.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        conex.Open()
        Dim Campos As String
        Dim Condição As String
        Dim Sql As String
        Campos = "CodigoVendaServico, ComentarioZona1, ComentarioZona2, ComentarioZona3"


        Condição = " WHERE CodigoVendaServico = ?"
        Sql = "SELECT " & Campos & " FROM " & Tabela & "" & Condição & ""
        cmd.CommandText = Sql
        cmd.CommandType = CommandType.Text
        cmd.Connection = conex
        ' OLE DB binds ? placeholders by position, not by the name given here; the & "" turns a
        ' Nothing code into an empty string so a value is always bound.
        cmd.Parameters.AddWithValue("@CodigoVendaServico", Codigo_Servico50 & "")
        Dim leitor As System.Data.OleDb.OleDbDataReader
        Try
            leitor = cmd.ExecuteReader
            ' Only the first matching row is copied. Columns are read by their position in Campos,
            ' and GetString needs each of them to hold non-null text.
            leitor.Read()
            Dim Bas As New VendaServicoauxiliarPROF
            Bas.Codigo_Venda = leitor.GetString(0)
            Bas.Comentario1 = leitor.GetString(1)
            Bas.Comentario2 = leitor.GetString(2)
            Bas.Comentario3 = leitor.GetString(3)

            Return Bas
        Finally
            ' Finally closes the connection both after the Return and when the read throws.
            conex.Close()
        End Try
    End Function

    Public Shared Function ACTUALIZAR_COMENTARIO1(ByVal Codigo_Venda50 As String, ByVal Comentario50 As String, Zona50 As Integer) As Boolean

        Dim Tabela = "tb011VendasServicosprof"
        Dim conex As New System.Data.OleDb.OleDbConnection
        Dim cmd As New System.Data.OleDb.OleDbCommand
        conex.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        conex.Open()
        Dim Campos As String
        Dim Condição As String
        Dim Sql As String
        ' The zone number becomes part of the column name, so Zona50 = 2 gives "ComentarioZona2 =
        ' ?". Only the comment text and the sale code are bound as parameters.
        Campos = "ComentarioZona" & Zona50 & " = ?"
        Condição = " WHERE CodigoVendaServico = ?"
        Sql = "UPDATE " & Tabela & " SET " & Campos & "" & Condição & ""
        cmd.CommandText = Sql
        cmd.CommandType = CommandType.Text
        cmd.Connection = conex
        ' Parameters must be added in the same order as the ? marks in the statement: the comment
        ' first, then the sale code for the WHERE clause.
        cmd.Parameters.AddWithValue("@Comentario", Comentario50 & "")
        cmd.Parameters.AddWithValue("@CodigoVendaServico", Codigo_Venda50 & "")
        Dim leitor As System.Data.OleDb.OleDbDataReader
        leitor = cmd.ExecuteReader
        Dim Numero_de_rgistos As Integer
        ' RecordsAffected holds the number of rows the UPDATE changed and is read from the reader
        ' that ExecuteReader returned.
        Numero_de_rgistos = leitor.RecordsAffected


        conex.Close()

        ' Returns True only for exactly one updated row. A code with no match gives 0 and
        ' duplicate codes give more than 1, and both cases return False.
        If (Numero_de_rgistos = 1) Then
            Return True
        Else
            Return False
        End If

    End Function

    Public Shared Function ACTUALIZAR_TODOS_COMENTARIOS1(ByVal Id_ps50 As String, ByVal Coment_Z1 As String, _
                                                ByVal Coment_Z2 As String, ByVal Coment_Z3 As String) As Boolean

        'Esta função é utilizada para actualizar na tabela de Servicos prestados todos os comentarios das zonas: zona1 ,zona2 e zona3 

        Dim Tabela = "tb011VendasServicosprof"
        Dim conex As New System.Data.OleDb.OleDbConnection
        Dim cmd As New System.Data.OleDb.OleDbCommand
        conex.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        conex.Open()
        'AQUI COMEÇA A CADEIA DE CARACTERES PARA PODER ACTUALIZAR TODA INFORMAÇÃO DA TABELA DE SERVIÇOS PRESTADOS
        Dim Campos As String
        Dim Condição As String
        Dim Sql As String

        Campos = "ComentarioZona1 = ?, ComentarioZona2 = ?, ComentarioZona3 = ?"


        Condição = " WHERE CodigoVendaServico = ?"
        Sql = "UPDATE " & Tabela & " SET " & Campos & "" & Condição & ""
        cmd.CommandText = Sql
        cmd.CommandType = CommandType.Text
        cmd.Connection = conex
        ' The four values follow the ? order in the statement: zones 1, 2 and 3, then the sale
        ' code used by the WHERE clause.
        cmd.Parameters.AddWithValue("@ComentarioZona1", Coment_Z1 & "")
        cmd.Parameters.AddWithValue("@ComentarioZona2", Coment_Z2 & "")
        cmd.Parameters.AddWithValue("@ComentarioZona3", Coment_Z3 & "")
        cmd.Parameters.AddWithValue("@CodigoVendaServico", Id_ps50 & "")
        Dim leitor As System.Data.OleDb.OleDbDataReader
        leitor = cmd.ExecuteReader
        Dim Numero_de_rgistos As Integer
        Numero_de_rgistos = leitor.RecordsAffected


        conex.Close()

        If (Numero_de_rgistos = 1) Then
            Return True
        Else
            Return False
        End If

    End Function

End Class
