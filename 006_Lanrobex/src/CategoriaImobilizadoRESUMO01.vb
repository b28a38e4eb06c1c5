''' <summary>
''' Loads fixed-asset categories from tb06CategoriaImobilizados into a list of objects of this same
''' class, and each object carries the connection string it was built with. An instance needs only a
''' connection string to run LISTAR. The shared filter builds such an instance, fetches every row,
''' then narrows the list in memory by Designacao. Rows keep the order the provider returns them,
''' and Numeracao records each one's position in that list.
''' </summary>
Public Class CategoriaImobilizadoRESUMO01
    Property Numeracao As Integer
    Property Codigo_Categoria_Imobilizado As String
    Property Designacao As String
    Property Natureza As String
    Property Obs As String
    Property Taxa As Double
    Property Tempo As Integer
    '**************************************************************************************
    Private Property String_de_conexao_local80 As String
    ''' <summary>
    ''' The connection string is kept for LISTAR and copied into every object LISTAR creates, so any
    ''' item of the result can run LISTAR again.
    ''' </summary>
    Public Sub New(ByVal String_de_conexao_local50 As String)

        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Public Function LISTAR() As List(Of CategoriaImobilizadoRESUMO01)
        Dim Conexao As New System.Data.OleDb.OleDbConnection
        Dim Comando As New System.Data.OleDb.OleDbCommand

        ' Each call opens a new connection, and the Finally below closes it whether the read loop
        ' completes or throws.
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Try
        Dim Campos_Extenso As String = "CodigoCategoriaImobilizado, Designacao, Taxa, Tempo, Natureza, Observacao"
        Dim Campos_extra As String = ""
        Dim Todos_campos As String = Campos_Extenso + Campos_extra
        '****************************************************************************************************************
        Dim Comando_SQL As String = "SELECT " + Todos_campos + " FROM tb06CategoriaImobilizados"

        Comando.CommandText = Comando_SQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim Dados As System.Data.OleDb.OleDbDataReader = Comando.ExecuteReader
        '*****************************************************************************************************************

        Dim Lista_Categoria_Imobilizados As New List(Of CategoriaImobilizadoRESUMO01)
        '*******************************************************************************************************  
        Dim contador_de_estrutura As Integer = 0
        Dim Non_list_Categoria_Imobilizado As CategoriaImobilizadoRESUMO01

        While Dados.Read = True

            Non_list_Categoria_Imobilizado = New CategoriaImobilizadoRESUMO01(String_de_conexao_local80)

            ' Columns 0 to 3 use typed getters, so they must hold text, text, a double and a
            ' 32-bit integer. Natureza and Obs go through ToString, so a null there becomes an
            ' empty string.
            Non_list_Categoria_Imobilizado.Codigo_Categoria_Imobilizado = Dados.GetString(0)
            Non_list_Categoria_Imobilizado.Designacao = Dados.GetString(1)
            Non_list_Categoria_Imobilizado.Taxa = Dados.GetDouble(2)
            Non_list_Categoria_Imobilizado.Tempo = Dados.GetInt32(3)
            Non_list_Categoria_Imobilizado.Natureza = Dados(4).ToString()
            Non_list_Categoria_Imobilizado.Obs = Dados(5).ToString()

            '*****************************************************************************************************
            '*****************    Adicionar a estructura as linhas continuas  ************************************
            '*****************************************************************************************************
            Non_list_Categoria_Imobilizado.Numeracao = contador_de_estrutura
            ' Numeracao is zero-based: the first row read gets 0 and the third gets 2, matching
            ' its index in the returned list.
            Lista_Categoria_Imobilizados.Add(Non_list_Categoria_Imobilizado)
            contador_de_estrutura = contador_de_estrutura + 1
        End While
        '*************************************************************************
        '*************************************************************************
        Return Lista_Categoria_Imobilizados
        Finally
            Conexao.Close()
        End Try

    End Function

    ''' <summary>
    ''' As Departamentos7 does: a blank name or "VAZIO" lists every category; otherwise only those
    ''' whose Designacao holds the text, in any case.
    ''' </summary>
    Public Shared Function LISTAR_LISTAR_TODOS_REGISTOS(ByVal St50 As String, ByVal Nome50 As String) As List(Of CategoriaImobilizadoRESUMO01)
        Dim Todas As List(Of CategoriaImobilizadoRESUMO01) = New CategoriaImobilizadoRESUMO01(St50).LISTAR()
        If Trim(Nome50) = "" Or UCase(Trim(Nome50)) = "VAZIO" Then
            Return Todas
        End If
        ' The search text is not trimmed here, so " ab" matches only where a space comes before
        ' ab. A Designacao of Nothing makes InStr return 0, so that row is dropped. Example:
        ' Nome50 "tur" keeps both "Viaturas" and "TURISMO".
        Return Todas.FindAll(Function(c) InStr(c.Designacao, Nome50, CompareMethod.Text) > 0)
    End Function

End Class
