''' <summary>
''' Reads tax categories from tb100CategoriaImpostos: the full list of codes, the names of the
''' categories not flagged as excluded, and the code that belongs to a given name. Each method opens
''' its own OleDb connection from the string passed to the constructor and closes it before a normal
''' return. A name taken from the active-name list can be passed back to BUSCAR_CODIGO_DE_CATEGORIA
''' to get the matching code.
''' </summary>
Public Class CategoriaImposto
    '*****************************************************
    '*****************************************************
    Property CodigoCategoriaImposto As String 'Codigo AGT
    Property Designacao As String
    ''' <summary>
    ''' This is the flag the active-name query filters on. Rows set to True stay in the table and
    ''' still appear in the list of codes.
    ''' </summary>
    Property Excluido As Boolean
    Property AditeMontanteFixo As Boolean

    '********************************************************************************************************************
    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        '******************************************************************************************************************** 
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
  
    ''' <summary>
    ''' Returns the code of the first row whose Designacao equals the given text, and a null
    ''' argument is sent as an empty string. The result of Read is not checked, so a name with no
    ''' row makes GetString raise; the Finally still closes the connection in that case.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DE_CATEGORIA(ByVal Id_categoria50 As String) As String
        Dim Conexao As New System.Data.OleDb.OleDbConnection
        Dim Comando As New System.Data.OleDb.OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Comando_SQL As String = "SELECT CodigoCategoriaImposto FROM tb100CategoriaImpostos WHERE Designacao = ?"
        Comando.CommandText = Comando_SQL
        ' OleDb binds ? placeholders by position, so the parameter name is only a label and the
        ' order of the AddWithValue calls is what counts.
        Comando.Parameters.AddWithValue("@Designacao", If(Id_categoria50, ""))
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim Dados As System.Data.OleDb.OleDbDataReader = Comando.ExecuteReader
        Try
            Dados.Read()
            Dim Codigo_da_categoria As String = Dados.GetString(0)
            Return Codigo_da_categoria
        Finally
            Conexao.Close()
        End Try
    End Function
    '*****************************************************
    '*****************************************************
   
    Public Function LISTAR_TODOS_CODIGO_AGT() As List(Of String)
        Dim Conexao As New System.Data.OleDb.OleDbConnection
        Dim Comando As New System.Data.OleDb.OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        ' There is no WHERE clause, so codes of excluded categories are included, in whatever
        ' order the provider returns them.
        Dim Comando_SQL As String = "SELECT CodigoCategoriaImposto FROM tb100CategoriaImpostos"
        Comando.CommandText = Comando_SQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim Dados As System.Data.OleDb.OleDbDataReader = Comando.ExecuteReader
        '**********************************************************************************
        Dim Lista_de_Codigo_AGT_de_moedas As New List(Of String)
        While Dados.Read = True

            ' GetString requires text in the column. Duplicates in the table are kept, since the
            ' query has no DISTINCT.
            Dim Codigo_De_Moeda As String = Dados.GetString(0)
            '*****************************************************************************************************
            '*****************    Adicionar a estructura as linhas continuas  ************************************
            '*****************************************************************************************************
            Lista_de_Codigo_AGT_de_moedas.Add(Codigo_De_Moeda)

        End While
        '*************************************************************************
        Conexao.Close()
        '*************************************************************************
        Return Lista_de_Codigo_AGT_de_moedas
      
    End Function

    Public Function LISTAR_NOME_DE_CATEGORIA_Activas() As List(Of String)
        Dim Conexao As New System.Data.OleDb.OleDbConnection
        Dim Comando As New System.Data.OleDb.OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        ' Only rows with Excluido False are listed, sorted alphabetically by Designacao.
        Dim Condicao As String = " where Excluido = False"
        Dim Comando_SQL As String = "SELECT Designacao FROM tb100CategoriaImpostos" + Condicao + " ORDER BY Designacao"
        Comando.CommandText = Comando_SQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim Dados As System.Data.OleDb.OleDbDataReader = Comando.ExecuteReader
        '**********************************************************************************
        Dim Lista_de_designacoes_de_categorias As New List(Of String)
        While Dados.Read = True

            Dim Nome_de_categoria As String = Dados.GetString(0)
            '*****************************************************************************************************
            '*****************    Adicionar a estructura as linhas continuas  ************************************
            '*****************************************************************************************************
            Lista_de_designacoes_de_categorias.Add(Nome_de_categoria)

        End While
        '*************************************************************************
        Conexao.Close()
        '*************************************************************************
        Return Lista_de_designacoes_de_categorias

    End Function

End Class
