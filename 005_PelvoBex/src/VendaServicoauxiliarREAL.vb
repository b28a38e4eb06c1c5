' Reads and writes the three comment zones of one service-sale row, using the proforma table when
' the Boolean flag is True and the regular table otherwise. Each shared function opens its own
' OleDb connection from the shared connection string, builds SQL with positional "?" markers, and
' closes the connection before returning. The lookup returns a filled instance, and both updates
' return True only when exactly one row changed.
Imports System.Data.OleDb

Public Class VendaServicoauxiliarREAL
    Public Property Codigo_Venda As String
    Public Property Comentario1 As String
    Public Property Comentario2 As String
    Public Property Comentario3 As String

    ''' <summary>
    ''' Copies the four columns of the row whose CodigoVendaServico matches the given code into a
    ''' new instance. It expects a matching row whose four columns all hold text, because it reads
    ''' the first row and calls GetString on each column.
    ''' </summary>
    Public Shared Function BUSCAR_AUX_POR_Codigo_venda_servico1(ByVal EhProforma50 As Boolean, ByVal Codigo_Servico50 As String) As VendaServicoauxiliarREAL


        Dim Nome_de_Tabela As String = ""
        If EhProforma50 = True Then
            Nome_de_Tabela = "tb011VendasServicosProf"
        Else
            Nome_de_Tabela = "tb011VendasServicos"
        End If


        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao

        Conexao.Open()

        Dim Definicao As String = "CodigoVendaServico, ComentarioZona1, ComentarioZona2, ComentarioZona3"

        Dim Condiçao As String = " WHERE" _
            + " CodigoVendaServico = ?"

        Dim Texto_SQL As String = _
            "SELECT " + Definicao + " FROM " + Nome_de_Tabela + "" + Condiçao + ""

        Comando.CommandText = Texto_SQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ' OleDb binds parameters by position, not by name, so this value fills the single "?" in
        ' the WHERE clause. A Nothing code is sent as an empty string.
        Comando.Parameters.AddWithValue("?", If(Codigo_Servico50, ""))

        Dim leitor As OleDb.OleDbDataReader

        Try
        leitor = Comando.ExecuteReader()

        leitor.Read()

        Dim VendaServicoauxiliarREALSelect As New VendaServicoauxiliarREAL

        VendaServicoauxiliarREALSelect.Codigo_Venda = leitor.GetString(0)
        VendaServicoauxiliarREALSelect.Comentario1 = leitor.GetString(1)
        VendaServicoauxiliarREALSelect.Comentario2 = leitor.GetString(2)
        VendaServicoauxiliarREALSelect.Comentario3 = leitor.GetString(3)


        Return VendaServicoauxiliarREALSelect
        Finally
            Conexao.Close()
        End Try
    End Function

    ''' <summary>
    ''' Updates one comment column, chosen by Zona50. For example, Zona50 = 2 builds "SET
    ''' ComentarioZona2 = ?", while the other two zones keep their values.
    ''' </summary>
    Public Shared Function ACTUALIZAR_COMENTARIO1(ByVal EhProforma50 As Boolean, _
                                                 ByVal Codigo_Venda50 As String, ByVal Comentario50 As String, ByVal Zona50 As Integer) As Boolean

        Dim Nome_de_Tabela As String = ""
        Select Case EhProforma50
            Case True
                Nome_de_Tabela = "tb011VendasServicosProf"
            Case False
                Nome_de_Tabela = "tb011VendasServicos"
        End Select

        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand


        Conexao.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao

        Conexao.Open()


        Dim Inf As String = "ComentarioZona" + Zona50.ToString + " = ?"

        Dim Condiçao As String = " WHERE" _
        + " CodigoVendaServico = ?"

        Dim Texto_SQL As String = _
            "UPDATE " + Nome_de_Tabela + " SET " + Inf + "" + Condiçao + ""


        Comando.CommandText = Texto_SQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ' The order of these calls must follow the markers in the SQL: the comment fills SET and
        ' the code fills WHERE. Nothing becomes an empty string.
        Comando.Parameters.AddWithValue("?", If(Comentario50, ""))
        Comando.Parameters.AddWithValue("?", If(Codigo_Venda50, ""))

        Dim Linhas_afectadas As Integer
        Dim leitor As OleDb.OleDbDataReader

        leitor = Comando.ExecuteReader()


        ' RecordsAffected holds the number of rows the UPDATE changed, even though it runs through
        ' a data reader.
        Linhas_afectadas = leitor.RecordsAffected


        Conexao.Close()

        ' Succeeds only for exactly one row. A missing code (0 rows) or a duplicated code (2 or
        ' more rows) returns False.
        If Linhas_afectadas = 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Overwrites all three comment zones of the row identified by Id_ps50 in a single UPDATE. It
    ''' reports success with the same one-row check as the single-zone update.
    ''' </summary>
    Public Shared Function ACTUALIZAR_TODOS_COMENTARIOS1(ByVal EhProforma50 As Boolean, _
                                            ByVal Id_ps50 As String, ByVal Coment_Z1 As String, ByVal Coment_Z2 As String, ByVal Coment_Z3 As String) As Boolean

        Dim Nome_de_Tabela As String = ""
        Select Case EhProforma50
            Case True
                Nome_de_Tabela = "tb011VendasServicosProf"
            Case False
                Nome_de_Tabela = "tb011VendasServicos"
        End Select

        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand


        Conexao.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao

        Conexao.Open()


        Dim Inf As String = "ComentarioZona1 = ?, ComentarioZona2 = ?, ComentarioZona3 = ?"

        Dim Condiçao As String = " WHERE" _
        + " CodigoVendaServico = ?"

        Dim Texto_SQL As String = _
            "UPDATE " + Nome_de_Tabela + " SET " + Inf + "" + Condiçao + ""


        Comando.CommandText = Texto_SQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ' These values bind to the three SET markers in zone order 1, 2, 3, and the identifier
        ' goes last for the WHERE marker.
        Comando.Parameters.AddWithValue("?", If(Coment_Z1, ""))
        Comando.Parameters.AddWithValue("?", If(Coment_Z2, ""))
        Comando.Parameters.AddWithValue("?", If(Coment_Z3, ""))
        Comando.Parameters.AddWithValue("?", If(Id_ps50, ""))

        Dim Linhas_afectadas As Integer
        Dim leitor As OleDb.OleDbDataReader

        leitor = Comando.ExecuteReader()


        Linhas_afectadas = leitor.RecordsAffected


        Conexao.Close()

        If Linhas_afectadas = 1 Then
            Return True
        Else
            Return False
        End If

    End Function

End Class
