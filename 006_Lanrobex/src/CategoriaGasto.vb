' Stores one spending category and reads and writes categories in tb00CategoriasGastos through OLE
' DB. Every method opens a new connection from the string given to the constructor, builds SQL
' with positional "?" placeholders, binds arguments in placeholder order, runs the command and
' closes the connection. The full readers join each category to tb00ClasseGastos so the result
' also carries its class name and nickname, and the inserts and full updates always write Classe 1
' and Conta 11. A successful full update also renames the linked budget items through ClasseGasto
' and RubricaDoOrcamento99. Separate count queries against tb08Gastos and tb08RubricasDoOrcamento
' report how many rows still point at a category.
Imports System.Data.OleDb
Imports Torvalor.Buscas

Public Class CategoriaGasto
    Public Property CodigoCategoria As String
    Public Property Designacao As String
    Public Property Comentario As String
    Public Property Natureza As String
    ''' <summary>
    ''' Filled from the EhPadrao column by the readers; no method here writes that column.
    ''' </summary>
    Public Property Eh_Padrao As String
    ''' <summary>
    ''' Connection string from the constructor; each method opens its own connection with it, and
    ''' every instance built by the readers receives the same string.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Public Property CodigoClassePGC As String
    Public Property CodigoContaPGC As String
    Public Property NomeContaPGC As String
    Public Property CodigoClasseGasto As String
    Public Property NomeClassePGC As String
    Public Property Apelido As String
    Public Property NomeClasseGasto As String
    Public Property ApelidoClasseGasto As String
    Public Property CodigoSubContaPai As String
    ''' <summary>
    ''' The readers copy the SubContaPai code into this property, so it holds the code, not a
    ''' separately looked-up name.
    ''' </summary>
    Public Property NomeSubContaPai As String
    Public Sub New(String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' Creates a category and returns its new code, built as "CatUs0" followed by the number
    ''' BUSCAR_NOVA_NUMERACAO returns for the Numeracao column: 42 gives "CatUs042", 7 gives
    ''' "CatUs07". The argument order differs from the column order, so the parameters below are
    ''' added in column order, not argument order.
    ''' </summary>
    Public Function ADICIONAR1(IdClasseGasto50 As String, Designacao50 As String, Apelido50 As String, CodigoSubContaPai50 As String, Comentario50 As String, Natureza50 As String) As String
        Dim NUMERACAO20 As Integer = BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb00CategoriasGastos", "Numeracao")
        Dim CodigoCat20 As String = "CatUs0" & NUMERACAO20

        Dim Codigo_Classe_PGC40 As Integer = 1 'Codigo da Classe do PGC=1
        Dim Codigo_Conta_PGC40 As Integer = 11 'Caixa

        Dim Campos_a_Seleccionar30 As String = "Numeracao, CodigoCategoriaGasto, Designacao, Comentario, Natureza, Classe, Conta, SubContaPai, Apelido, CodigoClasseGasto"
        ' The number, the code and the two PGC integers go in as literals; only the six user texts
        ' are placeholders, in the order Designacao, Comentario, Natureza, SubContaPai, Apelido,
        ' CodigoClasseGasto. OLE DB binds "?" by position, so the parameter list must keep exactly
        ' this order.
        Dim Dados_seleccionados30 As String = "" & NUMERACAO20 & ", '" & CodigoCat20 & "', ?," & " ?, ?, " & Codigo_Classe_PGC40 & ", " & Codigo_Conta_PGC40 & ", ?, ?, ?"
        Dim Total_dos_dados40 As String = Dados_seleccionados30
        Dim Comando_de_adicao60 As String = "INSERT INTO tb00CategoriasGastos (" & Campos_a_Seleccionar30 & ") VALUES (" & Total_dos_dados40 & ")"
        Dim CONEXAO20 As New OleDbConnection 'Conexao ao servidor na nuvem
        Dim Codigo20 As New OleDbCommand 'Codigo a executar aos dados
        CONEXAO20.ConnectionString = String_de_conexao_local80
        CONEXAO20.Open()
        Codigo20.CommandText = Comando_de_adicao60 'Enviando o insert
        ' If(x, "") turns a Nothing argument into an empty string, so a missing value is stored as
        ' empty text.
        Codigo20.Parameters.AddWithValue("?", If(Designacao50, ""))
        Codigo20.Parameters.AddWithValue("?", If(Comentario50, ""))
        Codigo20.Parameters.AddWithValue("?", If(Natureza50, ""))
        Codigo20.Parameters.AddWithValue("?", If(CodigoSubContaPai50, ""))
        Codigo20.Parameters.AddWithValue("?", If(Apelido50, ""))
        Codigo20.Parameters.AddWithValue("?", If(IdClasseGasto50, ""))
        Codigo20.CommandType = CommandType.Text
        Codigo20.Connection = CONEXAO20  ' executando a Conexao
        Dim Resultado_Aplicado20 As OleDbDataReader
        ' The INSERT runs inside ExecuteReader; the reader is never read.
        Resultado_Aplicado20 = Codigo20.ExecuteReader()

        CONEXAO20.Close()
        Return CodigoCat20
    End Function
    ''' <summary>
    ''' Rewrites every editable column of the row with this code, putting Classe and Conta back to 1
    ''' and 11. Only when exactly one row changes does it rename the linked budget items. It returns
    ''' True only if both steps succeed.
    ''' </summary>
    Public Function ACTUALIZAR12(IdClasseGasto50 As String, Codigo_Categoria50 As String, CodigoSubContaPai50 As String, Designacao50 As String, Apelido50 As String, Comentario50 As String, Natureza50 As String) As Boolean
        Dim CONEXAO20 As New OleDbConnection 'Conexao ao servidor na nuvem
        Dim Codigo20 As New OleDbCommand 'Codigo a executar aos dados
        CONEXAO20.ConnectionString = String_de_conexao_local80
        CONEXAO20.Open()

        Dim Codigo_Classe_PGC40 As Integer = 1 'Codigo da Classe do PGC=1
        Dim Codigo_Conta_PGC40 As Integer = 11 'Caixa
        ' Placeholder order: Designacao, Comentario, Natureza, SubContaPai, Apelido,
        ' CodigoClasseGasto, then the code in the WHERE. The seven parameters below follow it one
        ' for one.
        Dim Total_dos_dados40 As String = "Designacao = ?, " & "Comentario = ?, Natureza = ?, " & "Classe = " & Codigo_Classe_PGC40 & ", Conta = " & Codigo_Conta_PGC40 & ", SubContaPai = ?," & "Apelido = ?, CodigoClasseGasto = ?"
        Dim Comando_de_Actualizacao30 As String = "UPDATE tb00CategoriasGastos SET " & Total_dos_dados40 & " WHERE CodigoCategoriaGasto = ?"
        Codigo20.CommandText = Comando_de_Actualizacao30
        Codigo20.Parameters.AddWithValue("?", If(Designacao50, ""))
        Codigo20.Parameters.AddWithValue("?", If(Comentario50, ""))
        Codigo20.Parameters.AddWithValue("?", If(Natureza50, ""))
        Codigo20.Parameters.AddWithValue("?", If(CodigoSubContaPai50, ""))
        Codigo20.Parameters.AddWithValue("?", If(Apelido50, ""))
        Codigo20.Parameters.AddWithValue("?", If(IdClasseGasto50, ""))
        Codigo20.Parameters.AddWithValue("?", If(Codigo_Categoria50, ""))
        Codigo20.CommandType = CommandType.Text
        Codigo20.Connection = CONEXAO20  ' executando a Conexao
        Dim Resultado_Aplicado20 As OleDbDataReader
        Resultado_Aplicado20 = Codigo20.ExecuteReader

        ' For an UPDATE, RecordsAffected is the number of rows changed: 0 when no category has
        ' this code.
        Dim Resultado40 As Integer = Resultado_Aplicado20.RecordsAffected  ' todos os afetados

        CONEXAO20.Close()
        ' With 0 rows changed (or more than 1), False is returned and no budget items are touched.
        If Resultado40 = 1 Then
            Dim ClasseCorrente30 As New ClasseGasto(String_de_conexao_local80)
            Dim ClasseBuscada30 As New ClasseGasto(String_de_conexao_local80)
            ' The class is looked up by the class code just written, so the budget items receive
            ' the names of the class the category now belongs to.
            ClasseBuscada30 = ClasseCorrente30.BUSCAR_UMA_CATEGORIA(IdClasseGasto50)
            Dim RubricaCorrente30 As New RubricaDoOrcamento99(String_de_conexao_local80)
            Dim Resultado30 As Integer = RubricaCorrente30.ACTUALIZAR_NOME_DESTA_CATEGORIA1(Codigo_Categoria50, Designacao50, Apelido50, ClasseBuscada30.Designacao, ClasseBuscada30.Apelido)
            ' Any result of zero or more counts as success. A category with no budget items, where
            ' 0 rows are renamed, still returns True.
            If Resultado30 >= 0 Then
                Return True
            Else
                ' By this point the category row is already updated. Only the rename in
                ' tb08RubricasDoOrcamento failed, and the category change is kept.
                MessageBox.Show("Não foi possível actualizar o nome da rubrica na tabela Rubricas do Orçamento!")
                Return False
            End If
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Sets Natureza on every category whose CodigoClasseGasto matches and returns how many rows
    ''' changed: 0 when the class has no categories. Parameter order is Natureza first, then the
    ''' class code, matching the two placeholders.
    ''' </summary>
    Public Function ACTUALIZAR_NATUREZA_DE_UMA_CLASSE(IdClasseGasto50 As String, Natureza50 As String) As Integer
        Dim CONEXAO20 As New OleDbConnection 'Conexao ao servidor na nuvem
        Dim Codigo20 As New OleDbCommand 'Codigo a executar aos dados
        CONEXAO20.ConnectionString = String_de_conexao_local80
        CONEXAO20.Open()
        Dim Condicao20 As String = " WHERE CodigoClasseGasto = ?"
        Dim Comando_de_Actualizacao30 As String = "UPDATE tb00CategoriasGastos SET Natureza = ?" & Condicao20 & ""
        Codigo20.CommandText = Comando_de_Actualizacao30
        Codigo20.Parameters.AddWithValue("?", If(Natureza50, ""))
        Codigo20.Parameters.AddWithValue("?", If(IdClasseGasto50, ""))
        Codigo20.CommandType = CommandType.Text
        Codigo20.Connection = CONEXAO20  ' executando a Conexao
        Dim Resultado_Aplicado20 As OleDbDataReader
        Resultado_Aplicado20 = Codigo20.ExecuteReader
        Dim Resultado40 As Integer = Resultado_Aplicado20.RecordsAffected  ' todos os afetados
        CONEXAO20.Close()
        Return Resultado40
    End Function
    ''' <summary>
    ''' Deletes the row with this code and returns True only when exactly one row went. It does not
    ''' itself consult tb08Gastos or tb08RubricasDoOrcamento; those counts come from the
    ''' QUANTAS_LIGACOES methods as separate calls.
    ''' </summary>
    Public Function EXCLUIR_DEFINITIVAMENTE(Codigo_Categoria50 As String) As Boolean
        Dim CONEXAO20 As New OleDbConnection 'Conexao ao servidor na nuvem
        Dim Codigo20 As New OleDbCommand 'Codigo a executar aos dados
        CONEXAO20.ConnectionString = String_de_conexao_local80
        CONEXAO20.Open()
        Dim Condicao20 As String = " WHERE CodigoCategoriaGasto = ?"
        Dim Comando_de_delecao30 As String = "DELETE FROM tb00CategoriasGastos" & Condicao20 & ""
        Codigo20.CommandText = Comando_de_delecao30
        Codigo20.Parameters.AddWithValue("?", If(Codigo_Categoria50, ""))
        Codigo20.CommandType = CommandType.Text
        Codigo20.Connection = CONEXAO20  ' executando a Conexao
        Dim Resultado_Aplicado20 As OleDbDataReader = Codigo20.ExecuteReader

        Dim Resultado40 As Integer = Resultado_Aplicado20.RecordsAffected  ' todos os afetados

        CONEXAO20.Close()
        If Resultado40 = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Loads one category by code, joined to its class. A category whose class code has no row in
    ''' tb00ClasseGastos yields no row at all. Unlike the list method, Excluido is not tested, so a
    ''' category marked as excluded is still found.
    ''' </summary>
    Public Function BUSCAR_UMA_CATEGORIA(Codigo_Cat_Usuario50 As String) As CategoriaGasto
        Dim CONEXAO20 As New OleDbConnection 'Conexao ao servidor na nuvem
        Dim Codigo20 As New OleDbCommand 'Codigo a executar aos dados
        CONEXAO20.ConnectionString = String_de_conexao_local80
        CONEXAO20.Open()

        Dim Campos_a_Seleccionar30 As String = "G.CodigoCategoriaGasto, G.Designacao, G.Comentario, G.Natureza,"
        Dim Campos_a_Seleccionar31 As String = "G.EhPadrao, G.Classe, G.Conta, G.SubContaPai,"
        Dim Campos_a_Seleccionar32 As String = "G.Apelido, G.CodigoClasseGasto, C.Designacao, C.Apelido"
        ' The three pieces each end with a comma where needed and join into twelve columns,
        ' indices 0 to 11. The fields below read them by position, so inserting or reordering a
        ' column shifts every index after it.
        Dim Campos_a_Seleccionar33 As String = Campos_a_Seleccionar30 & Campos_a_Seleccionar31 & Campos_a_Seleccionar32
        Dim Campos_SELECT50 As String = "tb00CategoriasGastos as G, tb00ClasseGastos as C"
        Dim Condicao31 As String = " WHERE G.CodigoClasseGasto = C.CodigoClasseGasto"
        Dim Condicao30 As String = " AND G.CodigoCategoriaGasto = ?"
        Dim Total_Condicao As String = Condicao31 & Condicao30
        Codigo20.CommandText = "SELECT " & Campos_a_Seleccionar33 & " FROM " & Campos_SELECT50 & "" & Total_Condicao & " Order By G.Designacao" 'Enviando o Select
        Codigo20.Parameters.AddWithValue("?", If(Codigo_Cat_Usuario50, ""))
        Codigo20.CommandType = CommandType.Text
        Codigo20.Connection = CONEXAO20  ' executando a Conexao
        Dim Resultado_Aplicado20 As OleDbDataReader
        Resultado_Aplicado20 = Codigo20.ExecuteReader
        Try
        ' The Read result is not tested: with no matching row, reading column 0 raises an
        ' exception, and Finally still closes the connection.
        Resultado_Aplicado20.Read()
        Dim CategoriaTemporaria30 As New CategoriaGasto(String_de_conexao_local80)

        ' Each column is converted to String on assignment. Numeric columns such as Classe and
        ' Conta become text ("1", "11"), and a null column fails the conversion.
        CategoriaTemporaria30.CodigoCategoria = Resultado_Aplicado20(0)
        CategoriaTemporaria30.Designacao = Resultado_Aplicado20(1)
        CategoriaTemporaria30.Comentario = Resultado_Aplicado20(2)
        CategoriaTemporaria30.Natureza = Resultado_Aplicado20(3)
        CategoriaTemporaria30.Eh_Padrao = Resultado_Aplicado20(4)
        CategoriaTemporaria30.CodigoClassePGC = Resultado_Aplicado20(5)
        CategoriaTemporaria30.CodigoContaPGC = Resultado_Aplicado20(6)
        CategoriaTemporaria30.CodigoSubContaPai = Resultado_Aplicado20(7)
        CategoriaTemporaria30.Apelido = Resultado_Aplicado20(8)
        CategoriaTemporaria30.CodigoClasseGasto = Resultado_Aplicado20(9)
        CategoriaTemporaria30.NomeClasseGasto = Resultado_Aplicado20(10)
        CategoriaTemporaria30.ApelidoClasseGasto = Resultado_Aplicado20(11)

        ' SubContaPai is copied as-is, so the "name" equals the code.
        CategoriaTemporaria30.NomeSubContaPai = CategoriaTemporaria30.CodigoSubContaPai

        Return CategoriaTemporaria30
        Finally
            CONEXAO20.Close()
        End Try
    End Function
    Public Function LISTAR_CATEGORIAS_RESUMIDAMENTE11(Natureza60 As String, CodigoClasse50 As String) As List(Of CategoriaGasto)
        Dim escolha0 As String = ""
        If UCase(Natureza60) <> "TODAS" And UCase(Natureza60) <> "TODOS" And UCase(Natureza60) <> "" Then
            escolha0 = " and G.Natureza = ?"
        End If
        Dim escolha1 As String = ""
        If UCase(CodigoClasse50) <> "TODAS" And UCase(CodigoClasse50) <> "TODOS" And UCase(CodigoClasse50) <> "" Then 'condicao
            escolha1 = " and G.CodigoClasseGasto = ?"
        End If
        Dim CONEXAO20 As New OleDbConnection 'Conexao ao servidor na nuvem
        Dim Codigo20 As New OleDbCommand 'Codigo a executar aos dados

        CONEXAO20.ConnectionString = String_de_conexao_local80
        CONEXAO20.Open()

        Dim Campos_a_Seleccionar30 As String = "G.CodigoCategoriaGasto, G.Designacao, G.Comentario, G.Natureza,"
        Dim Campos_a_Seleccionar31 As String = "G.EhPadrao, G.Classe, G.Conta, G.SubContaPai,"
        Dim Campos_a_Seleccionar32 As String = "G.Apelido, G.CodigoClasseGasto, C.Designacao, C.Apelido"
        Dim Campos_a_Seleccionar33 As String = Campos_a_Seleccionar30 & Campos_a_Seleccionar31 & Campos_a_Seleccionar32
        Dim Campos_SELECT50 As String = "tb00CategoriasGastos as G, tb00ClasseGastos as C"
        Dim Condicao31 As String = " WHERE G.CodigoClasseGasto = C.CodigoClasseGasto and G.Excluido = False"
        Dim Condicao30 As String = Condicao31 & escolha0 & escolha1
        Codigo20.CommandText = "SELECT " & Campos_a_Seleccionar33 & " FROM " & Campos_SELECT50 & "" & Condicao30 & " Order By G.Designacao" 'Enviando o Select
        ' Parameters are added only for the filters that were appended, in the same order
        ' (Natureza, then class). The count of "?" and of parameters therefore always matches.
        If escolha0 <> "" Then
            Codigo20.Parameters.AddWithValue("?", Natureza60)
        End If
        If escolha1 <> "" Then
            Codigo20.Parameters.AddWithValue("?", CodigoClasse50)
        End If
        Codigo20.CommandType = CommandType.Text
        Codigo20.Connection = CONEXAO20  ' executando a Conexao
        Dim Resultado_Aplicado20 As OleDbDataReader
        Resultado_Aplicado20 = Codigo20.ExecuteReader
        '<-Pegando a Resposta
        Dim ListaCategorias30 As New List(Of CategoriaGasto)
        'RESPOSTA-->
        Do While Resultado_Aplicado20.Read
            Dim CategoriaTemporaria30 As New CategoriaGasto(String_de_conexao_local80)
            ' GetString is used for the first four columns, so those must be text and non-null.
            ' The remaining columns go through the indexer's conversion, as in
            ' BUSCAR_UMA_CATEGORIA.
            CategoriaTemporaria30.CodigoCategoria = Resultado_Aplicado20.GetString(0)
            CategoriaTemporaria30.Designacao = Resultado_Aplicado20.GetString(1)
            CategoriaTemporaria30.Comentario = Resultado_Aplicado20.GetString(2)
            CategoriaTemporaria30.Natureza = Resultado_Aplicado20.GetString(3)
            CategoriaTemporaria30.Eh_Padrao = Resultado_Aplicado20(4)
            CategoriaTemporaria30.CodigoClassePGC = Resultado_Aplicado20(5)
            CategoriaTemporaria30.CodigoContaPGC = Resultado_Aplicado20(6)
            CategoriaTemporaria30.CodigoSubContaPai = Resultado_Aplicado20(7)

            CategoriaTemporaria30.Apelido = Resultado_Aplicado20(8)
            CategoriaTemporaria30.CodigoClasseGasto = Resultado_Aplicado20(9)
            CategoriaTemporaria30.NomeClasseGasto = Resultado_Aplicado20(10)
            CategoriaTemporaria30.ApelidoClasseGasto = Resultado_Aplicado20(11)
            ' As in the single lookup, the "name" of the parent sub-account is its code.
            CategoriaTemporaria30.NomeSubContaPai = CategoriaTemporaria30.CodigoSubContaPai
            ListaCategorias30.Add(CategoriaTemporaria30)
        Loop
        CONEXAO20.Close()
        Return ListaCategorias30
    End Function
    Public Function LISTAR_NOMES_DE_CATEGORIAS(Optional Natureza0 As String = "Todas") As List(Of String)
        Dim CONEXAO20 As New OleDbConnection 'Conexao ao servidor na nuvem
        Dim Codigo20 As New OleDbCommand 'Codigo a executar aos dados
        Dim Escolha20 As String = ""
        If UCase(Natureza0) <> "TODAS" And UCase(Natureza0) <> "TODOS" Then
            Escolha20 = " where Natureza = ?"
        End If
        CONEXAO20.ConnectionString = String_de_conexao_local80
        CONEXAO20.Open()

        Dim Campos_a_Seleccionar30 As String = "Designacao"
        Codigo20.CommandText = "SELECT " & Campos_a_Seleccionar30 & " FROM tb00CategoriasGastos" & Escolha20 & " Order By Designacao" 'Enviando o Select
        If Escolha20 <> "" Then
            Codigo20.Parameters.AddWithValue("?", If(Natureza0, ""))
        End If
        Codigo20.CommandType = CommandType.Text
        Codigo20.Connection = CONEXAO20  ' executando a Conexao
        Dim Resultado_Aplicado20 As OleDbDataReader
        Resultado_Aplicado20 = Codigo20.ExecuteReader
        '<-Pegando a Resposta
        Dim LISTA20 As New List(Of String)
        'RESPOSTA-->
        Do While Resultado_Aplicado20.Read
            LISTA20.Add(Resultado_Aplicado20.GetString(0))
        Loop
        CONEXAO20.Close()
        Return LISTA20
    End Function
    ''' <summary>
    ''' Returns the codes of all categories of one class, excluded ones included, in whatever order
    ''' the database returns them.
    ''' </summary>
    Public Function LISTAR_CODIGOS_DE_CATEGORIAS_DESTA_CLASSE(CodigoClasse50 As String) As List(Of String)
        Dim CONEXAO20 As New OleDbConnection 'Conexao ao servidor na nuvem
        Dim Codigo20 As New OleDbCommand 'Codigo a executar aos dados
        CONEXAO20.ConnectionString = String_de_conexao_local80
        CONEXAO20.Open()
        Dim Condicao30 As String = " where CodigoClasseGasto = ?"
        Dim Campos_a_Seleccionar30 As String = ""
        Codigo20.CommandText = "SELECT CodigoCategoriaGasto FROM tb00CategoriasGastos" & Condicao30 & "" 'Enviando o Select
        Codigo20.Parameters.AddWithValue("?", If(CodigoClasse50, ""))
        Codigo20.CommandType = CommandType.Text
        Codigo20.Connection = CONEXAO20  ' executando a Conexao
        Dim Resultado_Aplicado20 As OleDbDataReader
        Resultado_Aplicado20 = Codigo20.ExecuteReader
        '<-Pegando a Resposta
        Dim LISTA20 As New List(Of String)
        'RESPOSTA-->
        Do While Resultado_Aplicado20.Read
            LISTA20.Add(Resultado_Aplicado20.GetString(0))
        Loop
        CONEXAO20.Close()
        Return LISTA20
    End Function
    ''' <summary>
    ''' Returns the designation for a code. With no matching row, GetString raises an exception
    ''' instead of returning a value, unlike BUSCAR_CODIGO_DE_UMA_CATEGORIA_POR_NOME, which returns
    ''' "".
    ''' </summary>
    Public Function BUSCAR_NOME_DE_UMA_CATEGORIA11(Codigo_Cat_Usuario50 As String) As String
        Dim CONEXAO20 As New OleDbConnection 'Conexao ao servidor na nuvem
        Dim Codigo20 As New OleDbCommand 'Codigo a executar aos dados
        CONEXAO20.ConnectionString = String_de_conexao_local80
        CONEXAO20.Open()
        Codigo20.CommandText = "SELECT Designacao FROM tb00CategoriasGastos WHERE CodigoCategoriaGasto = ?"
        Codigo20.Parameters.AddWithValue("?", If(Codigo_Cat_Usuario50, ""))
        Codigo20.CommandType = CommandType.Text
        Codigo20.Connection = CONEXAO20  ' executando a Conexao
        Dim Resultado_Aplicado20 As OleDbDataReader
        Resultado_Aplicado20 = Codigo20.ExecuteReader
        Resultado_Aplicado20.Read()
        Dim NET30 As String = Resultado_Aplicado20.GetString(0)
        CONEXAO20.Close()
        Return NET30
    End Function
    ''' <summary>
    ''' Counts categories that have this designation but a different code, and returns True when
    ''' there are none. Editing CatUs05 under a name only CatUs05 uses gives a count of 0 and True.
    ''' Passing a code that no row has checks the name against every category.
    ''' </summary>
    Public Function NAO_EXISTE_CATEGORIA_COM_ESTE_NOME_ALEM_DESTA(Nome50 As String, Codigo50 As String) As Boolean
        Dim CONEXAO20 As New OleDbConnection 'Conexao ao servidor na nuvem
        Dim Codigo20 As New OleDbCommand 'Codigo a executar aos dados
        CONEXAO20.ConnectionString = String_de_conexao_local80
        CONEXAO20.Open()
        Dim Condicao30 As String = " WHERE Designacao = ? AND CodigoCategoriaGasto <> ?"
        Codigo20.CommandText = "SELECT COUNT(*) FROM tb00CategoriasGastos" & Condicao30 & "" 'Enviando o Select
        Codigo20.Parameters.AddWithValue("?", If(Nome50, ""))
        Codigo20.Parameters.AddWithValue("?", If(Codigo50, ""))
        Codigo20.CommandType = CommandType.Text
        Codigo20.Connection = CONEXAO20  ' executando a Conexao
        Dim Resultado_Aplicado20 As OleDbDataReader
        Resultado_Aplicado20 = Codigo20.ExecuteReader()
        Resultado_Aplicado20.Read()
        ' COUNT(*) always yields exactly one row, so this Read always finds a value.
        Dim Resultado30 As Integer = Resultado_Aplicado20(0)
        CONEXAO20.Close()
        Return Resultado30 < 1
    End Function
    ''' <summary>
    ''' Number of spending rows in tb08Gastos that use this category. The count is read into a
    ''' String and converted back to Integer on return: 3 becomes "3" and then 3.
    ''' </summary>
    Public Function QUANTAS_LIGACOES_TEM_COM_GASTOS(CodigoCategoria50 As String) As Integer
        Dim CONEXAO20 As New OleDbConnection 'Conexao ao servidor na nuvem
        Dim Codigo20 As New OleDbCommand 'Codigo a executar aos dados
        CONEXAO20.ConnectionString = String_de_conexao_local80
        CONEXAO20.Open()
        Codigo20.CommandText = "SELECT COUNT(*) FROM tb08Gastos WHERE CodigoCategoriaGasto = ?"
        Codigo20.Parameters.AddWithValue("?", If(CodigoCategoria50, ""))
        Codigo20.CommandType = CommandType.Text
        Codigo20.Connection = CONEXAO20  ' executando a Conexao
        Dim Resultado_Aplicado20 As OleDbDataReader
        Resultado_Aplicado20 = Codigo20.ExecuteReader
        Resultado_Aplicado20.Read()
        Dim Net30 As String = Resultado_Aplicado20(0)
        CONEXAO20.Close()
        Return Net30
    End Function
    ''' <summary>
    ''' COUNT on CodigoRubricaOrcamento counts only the budget items where that column is non-null,
    ''' among those linked to this category.
    ''' </summary>
    Public Function QUANTAS_LIGACOES_TEM_COM_RUBRICAS(CodigoCategoria50 As String) As Integer
        Dim CONEXAO20 As New OleDbConnection 'Conexao ao servidor na nuvem
        Dim Codigo20 As New OleDbCommand 'Codigo a executar aos dados
        CONEXAO20.ConnectionString = String_de_conexao_local80
        CONEXAO20.Open()
        Codigo20.CommandText = "SELECT COUNT(CodigoRubricaOrcamento) FROM tb08RubricasDoOrcamento WHERE CodigoCategoriaGasto = ?"
        Codigo20.Parameters.AddWithValue("?", If(CodigoCategoria50, ""))
        Codigo20.CommandType = CommandType.Text
        Codigo20.Connection = CONEXAO20  ' executando a Conexao
        Dim Resultado_Aplicado20 As OleDbDataReader
        Resultado_Aplicado20 = Codigo20.ExecuteReader
        Resultado_Aplicado20.Read()
        Dim Net30 As String = Resultado_Aplicado20(0)
        CONEXAO20.Close()
        Return Net30
    End Function
    ''' <summary>
    ''' Reverse lookup by exact designation, without the Excluido test.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DE_UMA_CATEGORIA_POR_NOME(Designacao_Cat_Usuario50 As String) As String
        Dim CONEXAO20 As New OleDbConnection 'Conexao ao servidor na nuvem
        Dim Codigo20 As New OleDbCommand 'Codigo a executar aos dados
        CONEXAO20.ConnectionString = String_de_conexao_local80
        CONEXAO20.Open()
        Dim Dados_a_Seleccionar As String = "SELECT CodigoCategoriaGasto FROM tb00CategoriasGastos WHERE Designacao = ?"
        Codigo20.CommandText = Dados_a_Seleccionar 'Enviando o Select
        Codigo20.Parameters.AddWithValue("?", If(Designacao_Cat_Usuario50, ""))
        Codigo20.CommandType = CommandType.Text
        Codigo20.Connection = CONEXAO20  ' executando a Conexao
        Dim Resultado_Aplicado20 As OleDbDataReader
        Resultado_Aplicado20 = Codigo20.ExecuteReader
        ' With several categories of the same designation, the code comes from the first row the
        ' reader returns. With none, the connection is closed and an empty string is returned.
        If Not Resultado_Aplicado20.Read() Then
            CONEXAO20.Close()
            Return ""
        End If
        Dim Resultado_Filtrado30 As String = Resultado_Aplicado20.GetString(0)
        CONEXAO20.Close()
        Return Resultado_Filtrado30
    End Function
    ''' <summary>
    ''' Reverse lookup by exact nickname. When several categories share the nickname, the first row
    ''' returned wins. The Read result is not tested, so an unknown nickname raises an exception,
    ''' whereas the lookup by designation returns "".
    ''' </summary>
    Public Function BUSCAR_CODIGO_DE_UMA_CATEGORIA_POR_APELIDO(Apelido50 As String) As String
        Dim CONEXAO20 As New OleDbConnection 'Conexao ao servidor na nuvem
        Dim Codigo20 As New OleDbCommand 'Codigo a executar aos dados
        CONEXAO20.ConnectionString = String_de_conexao_local80
        CONEXAO20.Open()
        Dim Dados_a_Seleccionar As String = "SELECT CodigoCategoriaGasto FROM tb00CategoriasGastos WHERE Apelido = ?"
        Codigo20.CommandText = Dados_a_Seleccionar 'Enviando o Select
        Codigo20.Parameters.AddWithValue("?", If(Apelido50, ""))
        Codigo20.CommandType = CommandType.Text
        Codigo20.Connection = CONEXAO20  ' executando a Conexao
        Dim Resultado_Aplicado20 As OleDbDataReader
        Resultado_Aplicado20 = Codigo20.ExecuteReader
        Resultado_Aplicado20.Read()
        Dim Resultado_Filtrado30 As String = Resultado_Aplicado20.GetString(0)
        CONEXAO20.Close()
        Return Resultado_Filtrado30
    End Function
End Class
