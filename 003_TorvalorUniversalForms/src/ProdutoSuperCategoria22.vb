Imports Torvalor

''' <summary>
''' The top level of the product categories (tb03SuperCategoriaProdutos). Each instance keeps the
''' connection string its methods use; lists hold the rows not marked Excluido, in name order.
''' </summary>
Public Class ProdutoSuperCategoria22
    Public Property Codigo_Super_Categoria As String
    Public Property Designacao As String
    Public Property Expira As Boolean

    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Public Function LISTAR_NOME_DE_SUPER_CATEGORIA() As List(Of String)
        Return LER_NOMES(String_de_conexao_local80, "SELECT Designacao FROM tb03SuperCategoriaProdutos WHERE Excluido = False ORDER BY Designacao")
    End Function

    ''' <summary>
    ''' The code of the super category with this name, or "" when there is none.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DE_CATEGORIA(ByVal Designacao50 As String) As String
        Return "" & LER_VALOR(String_de_conexao_local80, "SELECT CodigoSuperCategoriaProduto FROM tb03SuperCategoriaProdutos WHERE Designacao = ? AND Excluido = False", Designacao50)
    End Function

    ''' <summary>
    ''' Whether the products under this super category expire; an unknown name gives False.
    ''' </summary>
    Public Function ESTE_TIPO_DE_PRODUTO_EXPIRA(ByVal Designacao50 As String) As Boolean
        Dim Expira50 As Object = LER_VALOR(String_de_conexao_local80, "SELECT Expira FROM tb03SuperCategoriaProdutos WHERE Designacao = ? AND Excluido = False", Designacao50)
        Return Expira50 IsNot Nothing AndAlso CBool(Expira50)
    End Function

    ''' <summary>
    ''' True when another super category (a different code; "Novo" while adding) has this name.
    ''' </summary>
    Public Function JA_EXISTE_CATEGORIA_COM_ESTE_NOME(ByVal Codigo50 As String, ByVal Designacao50 As String) As Boolean
        Dim Sql As String = "SELECT COUNT(*) FROM tb03SuperCategoriaProdutos WHERE Designacao = ? AND CodigoSuperCategoriaProduto <> ? AND Excluido = False"
        Return CInt(LER_VALOR(String_de_conexao_local80, Sql, Designacao50, Codigo50)) > 0
    End Function

    ''' <summary>
    ''' Adds a super category and returns its code, "SCP0" and the new number.
    ''' </summary>
    Public Function ADICIONAR1(ByVal Designacao50 As String, ByVal Comentario50 As String, ByVal Expira50 As Boolean) As String
        Dim Numeracao As Integer = Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb03SuperCategoriaProdutos", "Numeracao")
        Dim Codigo As String = "SCP0" & Numeracao
        Dim Sql As String = "INSERT INTO tb03SuperCategoriaProdutos (Numeracao, CodigoSuperCategoriaProduto, Designacao, Comentario, Expira, Excluido) VALUES (?, ?, ?, ?, ?, False)"
        EXECUTAR(String_de_conexao_local80, Sql, Numeracao, Codigo, Designacao50, Comentario50, Expira50)
        Return Codigo
    End Function

End Class
