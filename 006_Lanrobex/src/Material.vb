' Manages rows of the OLE DB table tb011MateriaisPS. It inserts rows with a generated number and
' code, updates the designation and price, adds to the stock, marks rows as excluded, and reads
' single rows or lists. Every method opens its own connection from the string stored by the
' constructor, binds positional "?" parameters, and closes the connection. Rows are never deleted:
' EXCLUIR only sets Excluido. The two list methods hide those rows, but the single-row lookups by
' code or designation do not filter them out.
Imports System.Data.OleDb

Public Class Material

 ''' <summary>
 ''' Holds the 1-based position of an item in LISTAR_CATEGORIAS_DE_CLIENTES. BUSCAR_UM_MATERIAL sets
 ''' it to 0.
 ''' </summary>
 Public Property Nº As String
    ''' <summary>
    ''' Filled from CodigoMaterialDePS, the material's own code, by both readers.
    ''' </summary>
    Public Property Codigo_Categoria As String
    Public Property Designacao As String
    Public Property Comentario As String
    Public Property Preco_de_Venda As Double
    Public Property Estoque_Actual As Integer
    Public Property Eh_Nosso As Boolean
    Private Property String_de_conexao_local80 As String

    Sub New(ByVal String_de_conexao_local50 As String)

        Me.String_de_conexao_local80 = String_de_conexao_local50

    End Sub

    ''' <summary>
    ''' Inserts a new material with stock 0 and returns the code it generated.
    ''' </summary>
    Public Function ADICIONAR_MATERIAL1(ByVal Designacao50 As String,
                                       ByVal Comentario50 As String,
                                        ByVal Eh_Nosso50 As Boolean,
                                        ByVal Preco_Venda50 As Double) As String



        Dim Numeracao_Final As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb011MateriaisPS", "Numeracao")

        ' The code is the new number with a leading "0": 12 becomes "012".
        Dim Codigo_Final As String = "0" & Numeracao_Final

        ' In VB, Nothing = "" is True, so both a null and an empty comment are stored as "Sem
        ' comentário".
        If Comentario50 = "" Then Comentario50 = "Sem comentário"

        Dim Coneccao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Dim Sql, Sql_c, Sql_A, Sql_V As String
        Dim Valor As String

        Coneccao.ConnectionString = String_de_conexao_local80
        Coneccao.Open()

        ' Every new row gets this literal category code in CadigoCategoriaMaterialPS.
        Valor = "001"

        ' Each part ends with a comma, so plain concatenation forms one valid nine-column list.
        Sql_c = "Numeracao, CodigoMaterialDePS, Designacao, Comentario, Excluido,"

        Sql_A = "CadigoCategoriaMaterialPS, EhNosso, PrecoDeVenda,"

        Sql_V = "EstoqueActual"

        Dim Sql_Codigos As String = Sql_c & Sql_A & Sql_V

        ' The values list must match the nine columns one by one. OLE DB binds "?" by position, so
        ' the parameters below must stay in the order Designacao, Comentario, EhNosso, PrecoDeVenda.
        Dim Sql_Valores11 As String = "" & Numeracao_Final & ", '" & Codigo_Final & "', ?, ?,"
        ' New rows start with Excluido False, EhNosso as given and EstoqueActual 0.
        Dim Sql_Valores12 As String = "False, '" & Valor & "', ?, ?, " & 0
        Dim Sql_Valores13 As String = ""

        Dim Sql_Valores As String = Sql_Valores11 & Sql_Valores12 & Sql_Valores13


        Sql = "INSERT INTO tb011MateriaisPS (" & Sql_Codigos & ") VALUES (" & Sql_Valores & ")"
        Comando.CommandText = Sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Coneccao
        Comando.Parameters.AddWithValue("?", If(Designacao50, ""))
        Comando.Parameters.AddWithValue("?", If(Comentario50, ""))
        Comando.Parameters.AddWithValue("?", Eh_Nosso50)
        Comando.Parameters.AddWithValue("?", Preco_Venda50)

        Dim Leitor As OleDbDataReader = Comando.ExecuteReader

        Coneccao.Close()

        ' The caller gets back the same code that was written to CodigoMaterialDePS.
        Return Codigo_Final

    End Function

    ''' <summary>
    ''' Changes the designation and price of the row with the given code. It returns True only when
    ''' exactly one row changed: an unknown code gives False, and so do duplicate codes, even though
    ''' those rows are still updated.
    ''' </summary>
    Public Function ACTUALIZAR(ByVal Codigoe50 As String,
                               ByVal Designacao50 As String,
                                   ByVal Preco50 As Double) As Boolean


        Dim Coneccao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Dim Sql, Sql_SS As String

        Coneccao.ConnectionString = String_de_conexao_local80
        Coneccao.Open()
        Dim SQL_SETAR As String = "Designacao = ?, PrecoDeVenda = ?"


        Sql = "UPDATE tb011MateriaisPS SET " & SQL_SETAR & " WHERE CodigoMaterialDePS = ?"
        Comando.CommandText = Sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Coneccao
        ' The parameter order follows the SQL: the two SET values first, then the WHERE code.
        Comando.Parameters.AddWithValue("?", If(Designacao50, ""))
        Comando.Parameters.AddWithValue("?", Preco50)
        Comando.Parameters.AddWithValue("?", If(Codigoe50, ""))

        Dim Leitor As OleDbDataReader = Comando.ExecuteReader
        Dim numero_linhas_afectadas As Integer = Leitor.RecordsAffected

        Coneccao.Close()

        If numero_linhas_afectadas = 1 Then
            Return True
        Else
            Return False
        End If


    End Function


    ''' <summary>
    ''' Adds to the current stock inside the SQL, so no separate read is needed. Like ACTUALIZAR, it
    ''' returns True only for exactly one affected row.
    ''' </summary>
    Public Function ACTUALIZAR_ESTOQUE(ByVal Codigo_Material50 As String, ByVal Quantidade_por_Add50 As String) As Boolean


        Dim Coneccao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Dim Sql As String

        Coneccao.ConnectionString = String_de_conexao_local80
        Coneccao.Open()


        Sql = "UPDATE tb011MateriaisPS SET EstoqueActual = EstoqueActual + ? WHERE CodigoMaterialDePS = ?"
        Comando.CommandText = Sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Coneccao
        ' Val reads the leading number from the text: "5" gives 5, "3abc" gives 3, "" gives 0, and
        ' "-2" gives -2, which lowers the stock.
        Comando.Parameters.AddWithValue("?", Val(Quantidade_por_Add50))
        Comando.Parameters.AddWithValue("?", If(Codigo_Material50, ""))

        Dim Leitor As OleDbDataReader = Comando.ExecuteReader
        Dim numero_linhas_afectadas As Integer = Leitor.RecordsAffected

        Coneccao.Close()

        If numero_linhas_afectadas = 1 Then
            Return True
        Else
            Return False
        End If


    End Function

    ''' <summary>
    ''' A soft delete. The row stays in the table but drops out of both list methods. The result
    ''' follows the same one-row rule as ACTUALIZAR.
    ''' </summary>
    Public Function EXCLUIR(ByVal Codigo_Material50 As String) As Boolean


        Dim Coneccao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Dim Sql As String

        Coneccao.ConnectionString = String_de_conexao_local80
        Coneccao.Open()


        Sql = "UPDATE tb011MateriaisPS SET Excluido = True WHERE CodigoMaterialDePS = ?"
        Comando.CommandText = Sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Coneccao
        Comando.Parameters.AddWithValue("?", If(Codigo_Material50, ""))

        Dim Leitor As OleDbDataReader = Comando.ExecuteReader
        Dim numero_linhas_afectadas As Integer = Leitor.RecordsAffected

        Coneccao.Close()

        If numero_linhas_afectadas = 1 Then
            Return True
        Else
            Return False
        End If


    End Function

    ''' <summary>
    ''' Loads one material by CodigoMaterialDePS, excluded or not. EhNosso is not selected, so
    ''' Eh_Nosso stays False.
    ''' </summary>
    Public Function BUSCAR_UM_MATERIAL(ByVal Codigo_Categoria_Cliente50 As String) As Material


        Dim Coneccao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Dim Sql_Codigos, Sql As String

        Coneccao.ConnectionString = String_de_conexao_local80
        Coneccao.Open()



        Sql_Codigos = "CodigoMaterialDePS, Designacao, Comentario, PrecoDeVenda, EstoqueActual"

        Sql = "SELECT " & Sql_Codigos & " FROM tb011MateriaisPS WHERE CodigoMaterialDePS = ?"
        Sql = Sql
        Comando.CommandText = Sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Coneccao
        Comando.Parameters.AddWithValue("?", If(Codigo_Categoria_Cliente50, ""))

        Dim Leitor As OleDbDataReader = Comando.ExecuteReader

        ' The result of Read is not checked. With no matching row, the indexer reads below throw,
        ' and the Finally block still closes the connection.
        Leitor.Read()


        '-------------------------------Criando um novo objecto--------------------------------------------

        Dim Objecto_Material As New Material(Me.String_de_conexao_local80)
        Try
        Objecto_Material.Nº = 0
        ' The indexer returns Object, and each assignment converts it to the property's type at
        ' run time.
        Objecto_Material.Codigo_Categoria = Leitor(0)
        Objecto_Material.Designacao = Leitor(1)
        Objecto_Material.Comentario = Leitor(2)
        Objecto_Material.Preco_de_Venda = Leitor(3)
        Objecto_Material.Estoque_Actual = Leitor(4)
        Finally
            Coneccao.Close()
        End Try

        Return Objecto_Material

    End Function

    ''' <summary>
    ''' Returns the CodigoMaterialDePS of the first row whose Designacao equals the given text. With
    ''' duplicate designations, which row comes first depends on the database. Rows marked Excluido
    ''' are included.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DE_UMA_CATEGORIA_DE_FORNECEDOR(ByVal Designacao50 As String) As String


        Dim Coneccao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Dim Sql As String

        Coneccao.ConnectionString = String_de_conexao_local80
        Coneccao.Open()

        Sql = "SELECT CodigoMaterialDePS FROM tb011MateriaisPS WHERE Designacao = ?"
        Sql = Sql
        Comando.CommandText = Sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Coneccao
        Comando.Parameters.AddWithValue("?", If(Designacao50, ""))

        Dim Leitor As OleDbDataReader = Comando.ExecuteReader

        Leitor.Read()

        Dim Codigo As String
        Try
            ' Throws when nothing matched, because Read was not checked. The connection is still
            ' closed before the exception leaves.
            Codigo = Leitor.GetString(0)
        Finally
            Coneccao.Close()
        End Try
        Return Codigo

    End Function

    ''' <summary>
    ''' Does the reverse of the method above: it returns the Designacao for a CodigoMaterialDePS,
    ''' with the same no-row behaviour.
    ''' </summary>
    Public Function BUSCAR_NOME_DE_UMA_CATEGORIA_DE_FORNECEDOR(ByVal Codigo_Categoria_Fornecedor50 As String) As String


        Dim Coneccao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Dim Sql As String

        Coneccao.ConnectionString = String_de_conexao_local80
        Coneccao.Open()

        Sql = "SELECT Designacao FROM tb011MateriaisPS WHERE CodigoMaterialDePS = ?"
        Sql = Sql
        Comando.CommandText = Sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Coneccao
        Comando.Parameters.AddWithValue("?", If(Codigo_Categoria_Fornecedor50, ""))

        Dim Leitor As OleDbDataReader = Comando.ExecuteReader

        Leitor.Read()

        Dim Designacao As String
        Try
            Designacao = Leitor.GetString(0)
        Finally
            Coneccao.Close()
        End Try
        Return Designacao

    End Function

    ''' <summary>
    ''' Lists all materials not marked Excluido, sorted by Designacao, as new instances that share
    ''' this connection string.
    ''' </summary>
    Public Function LISTAR_CATEGORIAS_DE_CLIENTES() As List(Of Material)

        Dim CONECCAO As New OleDbConnection
        Dim COMANDO As New OleDbCommand
        Dim Sql_codigos, Sql_ordem, SQL_FINAL As String

        CONECCAO.ConnectionString = String_de_conexao_local80
        CONECCAO.Open()


        Sql_codigos = "CodigoMaterialDePS, Designacao, Comentario, PrecoDeVenda, EstoqueActual"

        Sql_ordem = " WHERE Excluido = False"

        SQL_FINAL = "SELECT " & Sql_codigos & " FROM tb011MateriaisPS" & Sql_ordem & " ORDER BY Designacao"

        SQL_FINAL = SQL_FINAL

        COMANDO.CommandText = SQL_FINAL
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONECCAO

        Dim LEITOR As OleDbDataReader = COMANDO.ExecuteReader

        Dim Lista_de_Categorias As New List(Of Material) ' Aqui é onde eu vou agrupar os objectos da classe Material

        Dim Contador As Integer = 0

        While LEITOR.Read 'Ler linha por linha

            Contador += 1

            Dim Objecto_Material As New Material(Me.String_de_conexao_local80)
            'Aqui é onde devem ser guardados os dados vindos na BDD
            Objecto_Material.Nº = Contador
            Objecto_Material.Codigo_Categoria = LEITOR(0)
            Objecto_Material.Designacao = LEITOR(1)
            Objecto_Material.Comentario = LEITOR(2)
            Objecto_Material.Preco_de_Venda = LEITOR(3)
            Objecto_Material.Estoque_Actual = LEITOR(4)
            Lista_de_Categorias.Add(Objecto_Material)


        End While

        CONECCAO.Close()


        Return Lista_de_Categorias

    End Function

    ''' <summary>
    ''' Returns only the designations of materials not marked Excluido, in database order because
    ''' there is no ORDER BY. With no such rows the list is empty.
    ''' </summary>
    Public Function LISTAR_NOMES_DE_CATEGORIAS_DE_FORNECEDORES() As List(Of String)


        Dim Coneccao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Dim Sql As String

        Coneccao.ConnectionString = String_de_conexao_local80
        Coneccao.Open()

        Sql = "SELECT Designacao FROM tb011MateriaisPS where Excluido = False"
        Sql = Sql
        Comando.CommandText = Sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Coneccao

        Dim Leitor As OleDbDataReader = Comando.ExecuteReader

        Dim Lista_de_clientes_traduzida As New List(Of String)

        Dim Contador As Integer = 0
        Dim Designcao_traduzida As String
        While Leitor.Read
            Contador = Contador + 1


            'Aqui é onde devem ser guardados os dados vindos na BDD
            Designcao_traduzida = Leitor.GetString(0)

            Lista_de_clientes_traduzida.Add(Designcao_traduzida)

        End While

        Coneccao.Close()

        Return Lista_de_clientes_traduzida

    End Function

End Class
