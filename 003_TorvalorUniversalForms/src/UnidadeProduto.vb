Imports Torvalor

''' <summary>
''' A product unit (tb03UnidadeProdutos). The connection string is passed to each shared method;
''' lists hold the units not marked Excluido, in name order.
''' </summary>
Public Class UnidadeProduto
    Public Property Codigo_Unidade As String
    Public Property Designacao As String
    Public Property Abreviatura As String

    Private Const Campos As String = "CodigoUnidadeProduto, Designacao, Abreviatura"

    Private Shared Function LISTAR(ByVal String_de_conexao50 As String, ByVal Condicao50 As String, ByVal ParamArray Valores50() As Object) As List(Of UnidadeProduto)
        Dim Sql As String = "SELECT " & Campos & " FROM tb03UnidadeProdutos WHERE Excluido = False" & Condicao50 & " ORDER BY Designacao"
        Return LER_LINHAS(String_de_conexao50, Sql, Valores50).Select(Function(L) New UnidadeProduto With {.Codigo_Unidade = L(0).ToString, .Designacao = L(1).ToString, .Abreviatura = L(2).ToString}).ToList()
    End Function

    Public Shared Function Listar_Todas_Categorias(ByVal String_de_conexao50 As String) As List(Of UnidadeProduto)
        Return LISTAR(String_de_conexao50, "")
    End Function

    ''' <summary>
    ''' The units whose name holds the text anywhere.
    ''' </summary>
    Public Shared Function Listar_Todas_Categorias_Por_Nome_Aproximado(ByVal String_de_conexao50 As String, ByVal Texto50 As String) As List(Of UnidadeProduto)
        Return LISTAR(String_de_conexao50, " AND Designacao LIKE ?", "%" & Texto50 & "%")
    End Function

    ''' <summary>
    ''' An unknown code gives an empty unit (every property Nothing).
    ''' </summary>
    Public Shared Function BUSCAR_UMA_UNIDADE(ByVal String_de_conexao50 As String, ByVal Codigo50 As String) As UnidadeProduto
        Return If(LISTAR(String_de_conexao50, " AND CodigoUnidadeProduto = ?", Codigo50).FirstOrDefault(), New UnidadeProduto)
    End Function

    ''' <summary>
    ''' The code of the unit with this name, or "" when there is none.
    ''' </summary>
    Public Shared Function BUSCAR_CODIGO_DE_UMA_UNIDADE(ByVal String_de_conexao50 As String, ByVal Designacao50 As String) As String
        Return "" & LER_VALOR(String_de_conexao50, "SELECT CodigoUnidadeProduto FROM tb03UnidadeProdutos WHERE Designacao = ? AND Excluido = False", Designacao50)
    End Function

    ''' <summary>
    ''' One column (Designacao, Abreviatura …) of every unit, in name order.
    ''' </summary>
    Public Shared Function LISTAR_NOME_DE_UNIDADE_DE_PRODUTO(ByVal String_de_conexao50 As String, ByVal Coluna50 As String) As List(Of String)
        Return LER_NOMES(String_de_conexao50, "SELECT " & Coluna50 & " FROM tb03UnidadeProdutos WHERE Excluido = False ORDER BY Designacao")
    End Function

    ''' <summary>
    ''' How many products not excluded are sold by this unit; a unit in use is not deleted.
    ''' </summary>
    Public Shared Function QUANTOS_PRODUTOS_TEM_ESTA_UNIDADE_A_GROSSO(ByVal String_de_conexao50 As String, ByVal Codigo50 As String) As Integer
        Return CInt(LER_VALOR(String_de_conexao50, "SELECT COUNT(*) FROM tb03Produtos WHERE CodigoUnidadeProduto = ? AND Excluido = False", Codigo50))
    End Function

    ''' <summary>
    ''' The code is "UNI0" and the new number, as the other categories are numbered.
    ''' </summary>
    Public Shared Function ADICIONAR(ByVal String_de_conexao50 As String, ByVal Designacao50 As String, ByVal Comentario50 As String, ByVal Abreviatura50 As String) As Boolean
        Dim Numeracao As Integer = Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao50, "tb03UnidadeProdutos", "Numeracao")
        Dim Sql As String = "INSERT INTO tb03UnidadeProdutos (Numeracao, CodigoUnidadeProduto, Designacao, Comentario, Excluido, Abreviatura) VALUES (?, ?, ?, ?, False, ?)"
        Return EXECUTAR(String_de_conexao50, Sql, Numeracao, "UNI0" & Numeracao, Designacao50, Comentario50, Abreviatura50) = 1
    End Function

    Public Shared Function ACTUALIZAR(ByVal String_de_conexao50 As String, ByVal Codigo50 As String, ByVal Designacao50 As String, ByVal Comentario50 As String, ByVal Abreviatura50 As String) As Boolean
        Dim Sql As String = "UPDATE tb03UnidadeProdutos SET Designacao = ?, Comentario = ?, Abreviatura = ? WHERE CodigoUnidadeProduto = ?"
        Return EXECUTAR(String_de_conexao50, Sql, Designacao50, Comentario50, Abreviatura50, Codigo50) = 1
    End Function

    ''' <summary>
    ''' Marks the unit Excluido, so it leaves the lists; the row stays.
    ''' </summary>
    Public Shared Function EXCLUIR(ByVal String_de_conexao50 As String, ByVal Codigo50 As String) As Boolean
        Return EXECUTAR(String_de_conexao50, "UPDATE tb03UnidadeProdutos SET Excluido = True WHERE CodigoUnidadeProduto = ?", Codigo50) = 1
    End Function

End Class
