' MapaEstrategico holds a mission, a vision and two lists. It also reads and writes two OLE DB
' tables: tb00EstaticaValores for values and tb00EstaticaProdutosAmostra for sample products.
' Every data method opens and closes its own connection from the string given to the constructor.
' Deletion is soft: it sets Excluido to True, and the list methods keep only rows where Excluido =
' False. The list methods first read codes and then call the matching BUSCAR_UM_* method for each
' code. ValorMapaEstrategico and ProdutoMapaEstrategico are the plain records those methods fill.
Imports System.Data.OleDb
Imports Torvalor

Public Class MapaEstrategico
    Property Missao As String
    Property Visao As String
    Property ListaDeValores As List(Of ValorMapaEstrategico)
    Property ListaDeProdutos As List(Of ProdutoMapaEstrategico)
    ''' <summary>
    ''' Set only by the constructor and read by every data method to open its connection.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    ''' <summary>
    ''' Missao and Visao are copied from the NAVEGANDO exposure settings at construction time. Both
    ''' lists start empty; the list methods return new lists and leave these ones untouched.
    ''' </summary>
    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50

        ' These locals share the property names, which is why the assignments below use Me.
        Dim Missao As String = NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.MissaoDaEmpresa
        Dim ListaDeProdutos As New List(Of ProdutoMapaEstrategico)
        Dim Visao As String = NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.VisaoDaEmpresa
        Dim ListaDeValores As New List(Of ValorMapaEstrategico)

        Me.Missao = Missao
        Me.Visao = Visao
        Me.ListaDeValores = ListaDeValores
        Me.ListaDeProdutos = ListaDeProdutos
    End Sub


    ''' <summary>
    ''' Returns Nothing when no row has the code. A Nothing code is sent as an empty string rather
    ''' than as a null parameter.
    ''' </summary>
    Function BUSCAR_UM_VALOR(ByVal Codigo_Banco50 As String) As ValorMapaEstrategico
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Dim SQL_query As String
        Dim ValorMapaEstrategico_Lido As OleDbDataReader
        Conexao.ConnectionString = Me.String_de_conexao_local80
        ' Open is called before Try, so if it throws there is no open connection for Finally to
        ' close.
        Conexao.Open()
        Try
        SQL_query = _
                        "SELECT " & _
                        "CodigoValor, NomeValor, Descricao, Excluido " & _
                        "FROM tb00EstaticaValores " & _
                            "WHERE CodigoValor = ?"

        Comando.CommandText = SQL_query
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ' OLE DB binds ? markers by position, so the "@CodigoValor" name is only a label; the
        ' order of the AddWithValue calls is what counts.
        Comando.Parameters.AddWithValue("@CodigoValor", If(Codigo_Banco50, ""))
        ValorMapaEstrategico_Lido = Comando.ExecuteReader
        ' A Return inside Try still runs Finally, so the connection closes on both the not-found
        ' path and the found path.
        If Not ValorMapaEstrategico_Lido.Read() Then Return Nothing

        Dim ValorMapaEstrategico_Para_Retornar As New ValorMapaEstrategico
        ' GetString throws on DBNull, so every column read here must be non-null. GetBoolean(3) is
        ' stored in a String property and becomes the text "True" or "False".
        ValorMapaEstrategico_Para_Retornar.CodigoValor = ValorMapaEstrategico_Lido.GetString(0)
        ValorMapaEstrategico_Para_Retornar.NomeValor = ValorMapaEstrategico_Lido.GetString(1)
        ValorMapaEstrategico_Para_Retornar.Descricao = ValorMapaEstrategico_Lido.GetString(2)
        ValorMapaEstrategico_Para_Retornar.Excluido = ValorMapaEstrategico_Lido.GetBoolean(3)

        Return ValorMapaEstrategico_Para_Retornar
        Finally
            Conexao.Close()
        End Try
    End Function

    ''' <summary>
    ''' Reads only the codes of non-deleted values, in NomeValor order. Each full record is then
    ''' fetched by BUSCAR_UM_VALOR on a second connection while this reader is still open. For
    ''' example, three active rows cost one list query plus three single-row queries and four
    ''' connections.
    ''' </summary>
    Function LISTAR_TODOS_VALORES() As List(Of ValorMapaEstrategico)
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Dim SQL_query As String
        Dim ValorMapaEstrategico_Lido As OleDbDataReader
        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()
        Try
        SQL_query = _
                        "SELECT " & _
                        "CodigoValor " & _
                        "FROM tb00EstaticaValores wHERE Excluido = False ORDER BY NomeValor"

        Comando.CommandText = SQL_query
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ValorMapaEstrategico_Lido = Comando.ExecuteReader

        Dim ValorMapaEstrategico_para_Retornar As New List(Of ValorMapaEstrategico)
        Do While ValorMapaEstrategico_Lido.Read()
            Dim ValorMapaEstrategico_a_Adicionar As New ValorMapaEstrategico
            Dim um As Integer = 1
            ' If the row is gone by the time BUSCAR_UM_VALOR reads it, Nothing is added to the
            ' list in its place.
            ValorMapaEstrategico_a_Adicionar = BUSCAR_UM_VALOR(ValorMapaEstrategico_Lido.GetString(0))
            ValorMapaEstrategico_para_Retornar.Add(ValorMapaEstrategico_a_Adicionar)
        Loop
        Return ValorMapaEstrategico_para_Retornar
        Finally
            Conexao.Close()
        End Try
    End Function

    ''' <summary>
    ''' Works like BUSCAR_UM_VALOR but reads the products table and has no Try/Finally. Instead it
    ''' closes the connection explicitly on each of its two return paths. DescricaoProduto is stored
    ''' in the Descricao property.
    ''' </summary>
    Function BUSCAR_UM_PRODUTO(ByVal Codigo_Banco50 As String) As ProdutoMapaEstrategico
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Dim SQL_query As String
        Dim ProdutoMapaEstrategico_Lido As OleDbDataReader
        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()
        SQL_query = _
                        "SELECT " & _
                        "CodigoProduto, NomeProduto, DescricaoProduto, Excluido " & _
                        "FROM tb00EstaticaProdutosAmostra " & _
                            "WHERE CodigoProduto = ?"

        Comando.CommandText = SQL_query
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("@CodigoProduto", If(Codigo_Banco50, ""))
        ProdutoMapaEstrategico_Lido = Comando.ExecuteReader
        If Not ProdutoMapaEstrategico_Lido.Read() Then
            Conexao.Close()
            Return Nothing
        End If

        Dim ProdutoMapaEstrategico_Para_Retornar As New ProdutoMapaEstrategico
        ProdutoMapaEstrategico_Para_Retornar.CodigoProduto = ProdutoMapaEstrategico_Lido.GetString(0)
        ProdutoMapaEstrategico_Para_Retornar.NomeProduto = ProdutoMapaEstrategico_Lido.GetString(1)
        ProdutoMapaEstrategico_Para_Retornar.Descricao = ProdutoMapaEstrategico_Lido.GetString(2)
        ProdutoMapaEstrategico_Para_Retornar.Excluido = ProdutoMapaEstrategico_Lido.GetBoolean(3)

        Conexao.Close()
        Return ProdutoMapaEstrategico_Para_Retornar
    End Function
    ''' <summary>
    ''' Follows the same code-then-detail pattern as LISTAR_TODOS_VALORES, ordered by NomeProduto.
    ''' It closes its connection explicitly after the loop instead of in Finally.
    ''' </summary>
    Function LISTAR_TODOS_PRODUTOS() As List(Of ProdutoMapaEstrategico)
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Dim SQL_query As String
        Dim ProdutoMapaEstrategico_Lido As OleDbDataReader
        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()
        SQL_query = _
                        "SELECT " & _
                        "CodigoProduto " & _
                        "FROM tb00EstaticaProdutosAmostra wHERE Excluido = False ORDER BY NomeProduto"

        Comando.CommandText = SQL_query
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ProdutoMapaEstrategico_Lido = Comando.ExecuteReader

        Dim ProdutoMapaEstrategico_para_Retornar As New List(Of ProdutoMapaEstrategico)
        Do While ProdutoMapaEstrategico_Lido.Read()
            Dim ProdutoMapaEstrategico_a_Adicionar As New ProdutoMapaEstrategico
            Dim um As Integer = 1
            ProdutoMapaEstrategico_a_Adicionar = BUSCAR_UM_PRODUTO(ProdutoMapaEstrategico_Lido.GetString(0))
            ProdutoMapaEstrategico_para_Retornar.Add(ProdutoMapaEstrategico_a_Adicionar)
        Loop
        Conexao.Close()
        Return ProdutoMapaEstrategico_para_Retornar
    End Function

    ''' <summary>
    ''' Takes the next Numeracao from Buscas.BUSCAR_NOVA_NUMERACAO and builds the code as "VL" plus
    ''' that number. Number and code are written into the SQL text, while name and description are
    ''' bound to the two ? markers. For example, with number 12 the values become (12, 'VL12', ?,
    ''' ?,False) and the method returns "VL12".
    ''' </summary>
    Function ADICIONAR_VALOR(ByVal Nome50 As String, _
                                   ByVal Comentario50 As String) As String
        Dim Numeracao As Integer = Buscas.BUSCAR_NOVA_NUMERACAO(Me.String_de_conexao_local80, "tb00EstaticaValores", "Numeracao")
        Dim CodigoValorMapaEstrategico As String = "VL" & Numeracao
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Dim SQL_query As String
        Dim ValorMapaEstrategico_Foi_inserido As OleDbDataReader
        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()
        Dim Nomes_dos_campos As String = _
                        "Numeracao, CodigoValor, NomeValor, Descricao, Excluido"
        Dim Parte_1_dos_Valores As String = _
                        "" & Numeracao & ", '" & _
                        CodigoValorMapaEstrategico & "', " & _
                        "?, " & _
                        "?,"
        ' New rows start with Excluido False, so they appear in LISTAR_TODOS_VALORES at once.
        Dim Parte_2_Dos_Vlores As String = "False"
        Dim Total_Valores As String = Parte_1_dos_Valores & Parte_2_Dos_Vlores
        SQL_query = _
                        "INSERT INTO tb00EstaticaValores" & _
                        " (" & Nomes_dos_campos & ") VALUES (" & Total_Valores & ")"

        Comando.CommandText = SQL_query
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("@NomeValor", If(Nome50, ""))
        Comando.Parameters.AddWithValue("@Descricao", If(Comentario50, ""))
        ' ExecuteReader runs the INSERT, but its result is never read. The code is returned
        ' whatever the outcome, and any database error propagates as an exception.
        ValorMapaEstrategico_Foi_inserido = Comando.ExecuteReader

        Conexao.Close()

        Return CodigoValorMapaEstrategico
    End Function

    ''' <summary>
    ''' Mirrors ADICIONAR_VALOR for the products table. Numbering comes from that table but still
    ''' uses the "VL" prefix, so the same code, for example VL12, can exist in both tables.
    ''' </summary>
    Function ADICIONAR_PRODUTO(ByVal Nome50 As String, _
                                  ByVal Comentario50 As String) As String
        Dim Numeracao As Integer = Buscas.BUSCAR_NOVA_NUMERACAO(Me.String_de_conexao_local80, "tb00EstaticaProdutosAmostra", "Numeracao")
        Dim CodigoProdutoMapaEstrategico As String = "VL" & Numeracao
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Dim SQL_query As String
        Dim ProdutoMapaEstrategico_Foi_inserido As OleDbDataReader
        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()
        Dim Nomes_dos_campos As String = _
                        "Numeracao, CodigoProduto, NomeProduto, DescricaoProduto, Excluido"
        Dim Parte_1_dos_Valores As String = _
                        "" & Numeracao & ", '" & _
                        CodigoProdutoMapaEstrategico & "', " & _
                        "?, " & _
                        "?,"
        Dim Parte_2_Dos_Vlores As String = "False"
        Dim Total_Valores As String = Parte_1_dos_Valores & Parte_2_Dos_Vlores
        SQL_query = _
                        "INSERT INTO tb00EstaticaProdutosAmostra" & _
                        " (" & Nomes_dos_campos & ") VALUES (" & Total_Valores & ")"

        Comando.CommandText = SQL_query
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("@NomeProduto", If(Nome50, ""))
        Comando.Parameters.AddWithValue("@DescricaoProduto", If(Comentario50, ""))
        ProdutoMapaEstrategico_Foi_inserido = Comando.ExecuteReader

        Conexao.Close()

        Return CodigoProdutoMapaEstrategico
    End Function

    ''' <summary>
    ''' Idproduto50 is matched against CodigoValor. The result is True only when exactly one row
    ''' changed; an unknown code (0 rows) or a duplicated code (2 or more rows) gives False.
    ''' </summary>
    Function ACTUALIZAR_VALOR(ByVal Idproduto50 As String, _
                                 ByVal Nome50 As String, _
                                 ByVal Descricao50 As String) As Boolean
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Dim SQL_query As String
        Dim ValorMapaEstrategico_Foi_Actualizado As OleDbDataReader
        Dim Numero_de_registos_afectados As Integer
        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()
        SQL_query = _
                     "UPDATE tb00EstaticaValores " & _
                     "SET NomeValor = ?, " & _
                     "Descricao = ? " & _
                     "WHERE CodigoValor = ?"
        Comando.CommandText = SQL_query
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ' Parameters are added in the order of the ? markers: the two SET values first, then the
        ' WHERE code.
        Comando.Parameters.AddWithValue("@NomeValor", If(Nome50, ""))
        Comando.Parameters.AddWithValue("@Descricao", If(Descricao50, ""))
        Comando.Parameters.AddWithValue("@CodigoValor", If(Idproduto50, ""))
        ValorMapaEstrategico_Foi_Actualizado = Comando.ExecuteReader
        ' RecordsAffected is read from the reader that ran the UPDATE, and it is taken before the
        ' connection is closed.
        Numero_de_registos_afectados = ValorMapaEstrategico_Foi_Actualizado.RecordsAffected
        Conexao.Close()

        If Numero_de_registos_afectados = 1 Then
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Same contract as ACTUALIZAR_VALOR, applied to NomeProduto and DescricaoProduto in the
    ''' products table.
    ''' </summary>
    Function ACTUALIZAR_PRODUTO(ByVal Idproduto50 As String, _
                                ByVal Nome50 As String, _
                                ByVal Descricao50 As String) As Boolean
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Dim SQL_query As String
        Dim ProdutoMapaEstrategico_Foi_Actualizado As OleDbDataReader
        Dim Numero_de_registos_afectados As Integer
        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()
        SQL_query = _
                     "UPDATE tb00EstaticaProdutosAmostra " & _
                     "SET NomeProduto = ?, " & _
                     "DescricaoProduto = ? " & _
                     "WHERE CodigoProduto = ?"
        Comando.CommandText = SQL_query
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("@NomeProduto", If(Nome50, ""))
        Comando.Parameters.AddWithValue("@DescricaoProduto", If(Descricao50, ""))
        Comando.Parameters.AddWithValue("@CodigoProduto", If(Idproduto50, ""))
        ProdutoMapaEstrategico_Foi_Actualizado = Comando.ExecuteReader
        Numero_de_registos_afectados = ProdutoMapaEstrategico_Foi_Actualizado.RecordsAffected
        Conexao.Close()

        If Numero_de_registos_afectados = 1 Then
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Soft delete: the row stays in the table, so BUSCAR_UM_VALOR, which does not filter on
    ''' Excluido, still finds it by code. Only LISTAR_TODOS_VALORES hides it. Returns True only when
    ''' exactly one row matched the code.
    ''' </summary>
    Function EXCLUIR_VALOR(ByVal Codigo_Banco50 As String) As Boolean
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Dim SQL_query As String
        Dim Valor_Mapa_Estrategico_Excluido As OleDbDataReader
        Dim Numero_de_registos_afectados As Integer
        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()
        SQL_query = _
                        "UPDATE tb00EstaticaValores " & _
                        "SET Excluido = True" & _
                        " WHERE CodigoValor = ?"
        Comando.CommandText = SQL_query
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("@CodigoValor", If(Codigo_Banco50, ""))
        Valor_Mapa_Estrategico_Excluido = Comando.ExecuteReader
        Numero_de_registos_afectados = Valor_Mapa_Estrategico_Excluido.RecordsAffected
        Conexao.Close()

        If Numero_de_registos_afectados = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Soft delete for products, with the same exactly-one-row result as EXCLUIR_VALOR.
    ''' </summary>
    Function EXCLUIR_PRODUTO(ByVal Codigo_Banco50 As String) As Boolean
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Dim SQL_query As String
        Dim Produto_Mapa_Estrategico_Excluido As OleDbDataReader
        Dim Numero_de_registos_afectados As Integer
        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()
        SQL_query = _
                        "UPDATE tb00EstaticaProdutosAmostra " & _
                        "SET Excluido = True" & _
                        " WHERE CodigoProduto = ?"
        Comando.CommandText = SQL_query
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("@CodigoProduto", If(Codigo_Banco50, ""))
        Produto_Mapa_Estrategico_Excluido = Comando.ExecuteReader
        Numero_de_registos_afectados = Produto_Mapa_Estrategico_Excluido.RecordsAffected
        Conexao.Close()

        If Numero_de_registos_afectados = 1 Then
            Return True
        Else
            Return False
        End If
    End Function




    ''' <summary>
    ''' This function has no statements, so a call returns Nothing; the same holds for the four
    ''' functions that follow it.
    ''' </summary>
    Function Busca_um_Banco(ByVal Codigo_Banco50 As String) As MapaEstrategico
    End Function
    Function BUSCAR_NOME_DE_UM_BANCO(ByVal Codigo_Banco50 As String) As String
    End Function

    Function BUSCAR_CODIGO_DE_UM_BANCO(ByVal DesignacaoCategoria50 As String) As String
    End Function

    Function Listar_Todos_Bnacos_Por_Nome_Aproximado(ByVal Filtro_Nome_Nome50 As String) As List(Of MapaEstrategico)

    End Function

    Function LISTAR_NOME_DE_BANCOS() As List(Of String)
    End Function


End Class


''' <summary>
''' Record filled by BUSCAR_UM_VALOR. Excluido is a String that holds the text of a Boolean column,
''' "True" or "False".
''' </summary>
Public Class ValorMapaEstrategico
    Property NomeValor As String
    Property CodigoValor As String
    Property Descricao As String
    Property Excluido As String
End Class
''' <summary>
''' Record filled by BUSCAR_UM_PRODUTO. Descricao comes from the DescricaoProduto column, and
''' Excluido holds "True" or "False" as text.
''' </summary>
Public Class ProdutoMapaEstrategico
    Property NomeProduto As String
    Property CodigoProduto As String
    Property Descricao As String
    Property Excluido As String
End Class
