Imports Torvalor

''' <summary>
''' The level products are filed under (tb03MicroCategoriaProdutos), below a category (code "0"
''' when the categories have one level only). Each instance keeps the connection string its
''' methods use; lists hold the rows not marked Excluido, in name order.
''' </summary>
Public Class ProdutoMicroCategoria22
    Public Property Codigo_micro_Categoria As String
    Public Property Designacao As String
    Public Property Expira As Boolean

    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Private Function BUSCAR_POR(ByVal Coluna50 As String, ByVal Valor50 As String) As ProdutoMicroCategoria22
        Dim Categoria As New ProdutoMicroCategoria22(String_de_conexao_local80)
        Dim Sql As String = "SELECT CodigoMicroCategoriaProduto, Designacao, Expira FROM tb03MicroCategoriaProdutos WHERE " & Coluna50 & " = ?"
        For Each L As Object() In LER_LINHAS(String_de_conexao_local80, Sql, Valor50)
            Categoria.Codigo_micro_Categoria = L(0).ToString
            Categoria.Designacao = L(1).ToString
            Categoria.Expira = Not IsDBNull(L(2)) AndAlso CBool(L(2))
        Next
        Return Categoria
    End Function

    ''' <summary>
    ''' An unknown code gives an empty micro category.
    ''' </summary>
    Public Function Busca_uma_Categoria_por_codigo(ByVal Codigo50 As String) As ProdutoMicroCategoria22
        Return BUSCAR_POR("CodigoMicroCategoriaProduto", Codigo50)
    End Function

    Public Function Busca_uma_Categoria_Por_Nome1(ByVal Designacao50 As String) As ProdutoMicroCategoria22
        Return BUSCAR_POR("Designacao", Designacao50)
    End Function

    Public Function BUSCAR_CODIGO_DE_MICRO_CATEGORIA(ByVal Designacao50 As String) As String
        Return "" & BUSCAR_POR("Designacao", Designacao50).Codigo_micro_Categoria
    End Function

    Public Function LISTAR_NOME_DE_CATEGORIA() As List(Of String)
        Return LER_NOMES(String_de_conexao_local80, "SELECT Designacao FROM tb03MicroCategoriaProdutos WHERE Excluido = False ORDER BY Designacao")
    End Function

    ''' <summary>
    ''' True when another micro category (a different code; "Novo" while adding) has this name.
    ''' </summary>
    Public Function JÁ_EXISTE_UMA_MICRO_CATEGORIA_COM_ESTE_NOME(ByVal Codigo50 As String, ByVal Designacao50 As String) As Boolean
        Dim Sql As String = "SELECT COUNT(*) FROM tb03MicroCategoriaProdutos WHERE Designacao = ? AND CodigoMicroCategoriaProduto <> ? AND Excluido = False"
        Return CInt(LER_VALOR(String_de_conexao_local80, Sql, Designacao50, Codigo50)) > 0
    End Function

    ''' <summary>
    ''' Adds a micro category and returns its code, "MCP0" and the new number.
    ''' </summary>
    Public Function ADICIONAR(ByVal Designacao50 As String, ByVal Comentario50 As String, ByVal Expira50 As Boolean, ByVal CodigoCategoria50 As String) As String
        Dim Numeracao As Integer = Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb03MicroCategoriaProdutos", "Numeracao")
        Dim Codigo As String = "MCP0" & Numeracao
        Dim Sql As String = "INSERT INTO tb03MicroCategoriaProdutos (Numeracao, CodigoMicroCategoriaProduto, Designacao, Comentario, Expira, Excluido, CodigoCategoriaProduto, EhPadrao) VALUES (?, ?, ?, ?, ?, False, ?, False)"
        EXECUTAR(String_de_conexao_local80, Sql, Numeracao, Codigo, Designacao50, Comentario50, Expira50, CodigoCategoria50)
        Return Codigo
    End Function

    Public Function ACTUALIZAR(ByVal Codigo50 As String, ByVal Designacao50 As String, ByVal Comentario50 As String, ByVal Expira50 As Boolean, ByVal CodigoCategoria50 As String) As Boolean
        Dim Sql As String = "UPDATE tb03MicroCategoriaProdutos SET Designacao = ?, Comentario = ?, Expira = ?, CodigoCategoriaProduto = ? WHERE CodigoMicroCategoriaProduto = ?"
        Return EXECUTAR(String_de_conexao_local80, Sql, Designacao50, Comentario50, Expira50, CodigoCategoria50, Codigo50) = 1
    End Function

End Class
