Imports Torvalor

''' <summary>
''' The middle level of the product categories (tb03CategoriaProdutos), under a super category
''' (code "0" when the categories have two levels only). Each instance keeps the connection
''' string its methods use.
''' </summary>
Public Class CategoriaProdutos22
    Public Property Codigo_Categoria As String
    Public Property Designacao As String
    Public Property Expira As Boolean
    Public Property Codigo_Super_Categoria As String
    Public Property Nome_Super_Categoria As String

    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' The category with this code and its super category's name ("" when it has none). An
    ''' unknown code gives an empty category.
    ''' </summary>
    Public Function Busca_uma_Categoria(ByVal Codigo50 As String) As CategoriaProdutos22
        Dim Categoria As New CategoriaProdutos22(String_de_conexao_local80)
        Dim Sql As String = "SELECT CodigoCategoriaProduto, Designacao, Expira, CodigoSuperCategoriaProduto FROM tb03CategoriaProdutos WHERE CodigoCategoriaProduto = ?"
        For Each L As Object() In LER_LINHAS(String_de_conexao_local80, Sql, Codigo50)
            Categoria.Codigo_Categoria = L(0).ToString
            Categoria.Designacao = L(1).ToString
            Categoria.Expira = Not IsDBNull(L(2)) AndAlso CBool(L(2))
            Categoria.Codigo_Super_Categoria = L(3).ToString
            Categoria.Nome_Super_Categoria = "" & LER_VALOR(String_de_conexao_local80, "SELECT Designacao FROM tb03SuperCategoriaProdutos WHERE CodigoSuperCategoriaProduto = ?", Categoria.Codigo_Super_Categoria)
        Next
        Return Categoria
    End Function

    ''' <summary>
    ''' True when another category (a different code; "Novo" while adding) has this name.
    ''' </summary>
    Public Function JA_EXISTE_CATEGORIA_COM_ESTE_NOME(ByVal Codigo50 As String, ByVal Designacao50 As String) As Boolean
        Dim Sql As String = "SELECT COUNT(*) FROM tb03CategoriaProdutos WHERE Designacao = ? AND CodigoCategoriaProduto <> ? AND Excluido = False"
        Return CInt(LER_VALOR(String_de_conexao_local80, Sql, Designacao50, Codigo50)) > 0
    End Function

    ''' <summary>
    ''' Adds a category and returns its code, "CPR0" and the new number.
    ''' </summary>
    Public Function ADICIONAR1(ByVal Designacao50 As String, ByVal Comentario50 As String, ByVal Expira50 As Boolean, ByVal CodigoSuperCategoria50 As String) As String
        Dim Numeracao As Integer = Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb03CategoriaProdutos", "Numeracao")
        Dim Codigo As String = "CPR0" & Numeracao
        Dim Sql As String = "INSERT INTO tb03CategoriaProdutos (Numeracao, CodigoCategoriaProduto, Designacao, Comentario, Expira, Excluido, CodigoSuperCategoriaProduto) VALUES (?, ?, ?, ?, ?, False, ?)"
        EXECUTAR(String_de_conexao_local80, Sql, Numeracao, Codigo, Designacao50, Comentario50, Expira50, CodigoSuperCategoria50)
        Return Codigo
    End Function

    Public Function ACTUALIZAR(ByVal Codigo50 As String, ByVal Designacao50 As String, ByVal Comentario50 As String, ByVal Expira50 As Boolean, ByVal CodigoSuperCategoria50 As String) As Boolean
        Dim Sql As String = "UPDATE tb03CategoriaProdutos SET Designacao = ?, Comentario = ?, Expira = ?, CodigoSuperCategoriaProduto = ? WHERE CodigoCategoriaProduto = ?"
        Return EXECUTAR(String_de_conexao_local80, Sql, Designacao50, Comentario50, Expira50, CodigoSuperCategoria50, Codigo50) = 1
    End Function

End Class
