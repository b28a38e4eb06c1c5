' Reads and writes customer or supplier categories through OLE DB. The constructor picks the
' table, the code column and the code prefix from the entity name, and every statement is built
' around those names. Each method copies the names into locals, opens its own connection from the
' stored connection string and builds SQL with ? placeholders. It adds the parameters in the order
' the placeholders appear, runs the statement and closes the connection. Adding creates a code
' from a new number, update and delete succeed only when exactly one row changes, and lookups read
' the first row while lists read every row.
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports Torvalor

Public Class ClienteCategoria

    ''' <summary>
    ''' The list methods set this to the row's 1-based position in the result, and
    ''' BUSCAR_UM_TIMPO_DE_CLIENTE sets it to 0. It is never read from the table.
    ''' </summary>
    Property Numero As String
    Property Codigo_Categoria As String
    Property Designacao As String
    Property Comentario As String
    ''' <summary>
    ''' The constructor fills the table, code-column and prefix names from the entity name, and
    ''' these are joined directly into every SQL statement. For an unrecognised entity they stay
    ''' Nothing, so a recognised name must be passed before any query method is called.
    ''' </summary>
    Property NOME_DA_TABELA_ENTIDADE As String
    Property NOME_DO_CODIGO_DA_ENTIDADE As String
    Property NOME_PREFIXO As String
    Property NOME_ENTIDADE As String


    ''' <summary>
    ''' Each method opens its own connection from this string, and objects created by the lookup and
    ''' list methods get the same string.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' The entity name is kept in NOME_ENTIDADE so that categories created inside this class are
    ''' configured for the same table.
    ''' </summary>
    Public Sub New(ByVal String_de_conexao_local50 As String, ByVal Nome_Tabela_Fornecedor_ou_Cliente50 As String)
        '--------------------------------------------------
        '.. Criar nova ocorrencia
        '--------------------------------------------------

        String_de_conexao_local80 = String_de_conexao_local50

        NOME_ENTIDADE = Nome_Tabela_Fornecedor_ou_Cliente50

        ' UCase makes the match ignore case, so "cliente", "Cliente" and "CLIENTE" all select the
        ' customer table.
        If UCase(Nome_Tabela_Fornecedor_ou_Cliente50) = "CLIENTE" Then

            NOME_DA_TABELA_ENTIDADE = "tb01CategoriaClientes"
            NOME_DO_CODIGO_DA_ENTIDADE = "CodigoCategoriaCliente"
            ' The prefix is joined to a new number to form each category code, so customer codes
            ' start with Cc and supplier codes with Cf.
            NOME_PREFIXO = "Cc"

        ElseIf UCase(Nome_Tabela_Fornecedor_ou_Cliente50) = "FORNECEDOR" Then
            NOME_DA_TABELA_ENTIDADE = "tb01CategoriaFornecedores"
            NOME_DO_CODIGO_DA_ENTIDADE = "CodigoCategoriaFornecedor"
            NOME_PREFIXO = "Cf"

        Else
            ' Only a message is shown and no exception is thrown, so the object is still created,
            ' with its table and column names left unset.
            MessageBox.Show("nÃO SELECCIONOU UMA ENTIDADE CORRECTA")
        End If
    End Sub
    ''' <summary>
    ''' Inserts a new category row and returns its generated code, which callers then pass to the
    ''' update, delete and lookup methods.
    ''' </summary>
    Public Function ADICIONAR_TIPO_DE_CLIENTE(ByVal Designacao50 As String, _
                                              ByVal Comentario50 As String) As String
        '-----------------------------------------------------------------------------------------
        ' Adicionar nova categoria na sua base de dados localizada em   GetLocalDB
        '-----------------------------------------------------------------------------------------
        Dim _Nome_da_tabela_cliente_ As String
        Dim _Nome_do_codigo_da_entidade_ As String
        _Nome_da_tabela_cliente_ = NOME_DA_TABELA_ENTIDADE
        _Nome_do_codigo_da_entidade_ = NOME_DO_CODIGO_DA_ENTIDADE
        ' The number comes from Buscas.BUSCAR_NOVA_NUMERACAO for this table's Numeracao column. It
        ' is stored in that column and also forms the code.
        Dim _Numeracao_ As Integer = Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "" & _Nome_da_tabela_cliente_ & "", "Numeracao")

        Dim _Codigo_ As String
        ' For example, a supplier category that gets number 12 receives the code "Cf12".
        _Codigo_ = NOME_PREFIXO & _Numeracao_

        ' In VB, Nothing compares equal to "", so both a missing and an empty comment are stored
        ' as "Sem comentário".
        If Comentario50 = "" Then Comentario50 = "Sem comentário"


        Dim _GetLocal_Connection_ As New OleDbConnection
        Dim _Command_ As New OleDbCommand
        Dim _Reader_ As OleDbDataReader

        _GetLocal_Connection_.ConnectionString = String_de_conexao_local80
        _GetLocal_Connection_.Open()

        Dim _String_CAMPOS_ As String
        Dim _String_VALUES_ As String
        Dim _Comando_SQL_ As String

        ' The columns are listed in the same order as the four parameters added below, because OLE
        ' DB binds ? placeholders by position and ignores the "?" names.
        _String_CAMPOS_ = "Numeracao, " & _Nome_do_codigo_da_entidade_ & ", Designacao, Comentario"
        _String_VALUES_ = "?, ?, ?, ?"

        _Comando_SQL_ = "INSERT INTO " & _Nome_da_tabela_cliente_ & " (" & _String_CAMPOS_ & ") VALUES (" & _String_VALUES_ & ")"

        _Command_.CommandText = _Comando_SQL_
        _Command_.Parameters.AddWithValue("?", _Numeracao_)
        _Command_.Parameters.AddWithValue("?", _Codigo_)
        ' A Nothing designation is sent as an empty string.
        _Command_.Parameters.AddWithValue("?", If(Designacao50, ""))
        _Command_.Parameters.AddWithValue("?", Comentario50)
        _Command_.CommandType = CommandType.Text
        _Command_.Connection = _GetLocal_Connection_
        ' ExecuteReader runs the INSERT. The reader returned is never read.
        _Reader_ = _Command_.ExecuteReader

        _GetLocal_Connection_.Close()

        ' The caller gets the code string, not the number stored in Numeracao.
        ADICIONAR_TIPO_DE_CLIENTE = _Codigo_
    End Function
    ''' <summary>
    ''' Changes the designation and comment of the row whose code matches, and returns True only if
    ''' exactly one row was changed.
    ''' </summary>
    Public Function ACTUALIZAR1(ByVal CodigoCategoria_Cliente50 As String, _
                                    ByVal Designacao50 As String, _
                                    ByVal Comentario50 As String) As Boolean
        '*******************************************************************
        'Este metodo actualiza uma categoria na tabela de dados localizada em GetLocalBD
        '******************************************************************
        Dim _Nome_da_tabela_cliente_ As String
        Dim _Nome_do_codigo_da_entidade_ As String
        _Nome_da_tabela_cliente_ = NOME_DA_TABELA_ENTIDADE
        _Nome_do_codigo_da_entidade_ = NOME_DO_CODIGO_DA_ENTIDADE


        If Comentario50 = "" Then Comentario50 = "Sem comentário"

        Dim _GetLocal_Connection_ As New OleDbConnection
        Dim _Command_ As New OleDbCommand
        Dim _Reader_ As OleDbDataReader

        _GetLocal_Connection_.ConnectionString = String_de_conexao_local80
        _GetLocal_Connection_.Open()

        '------------------------------------------------------
        ' * Gerar sequencia SQL
        '------------------------------------------------------

        Dim _SQL_ As String
        Dim _CAMPOS_ As String = ""
        Dim _Designacao_ As String = "Designacao = ?,"
        Dim _Comentario_ As String = "Comentario = ?"
        ' The empty prefix leaves the SET list as "Designacao = ?,Comentario = ?".
        _SQL_ = (_CAMPOS_ & _Designacao_ & _Comentario_)

        Dim _COMANDO_ As String
        ' There are three placeholders: two in SET and one in WHERE, so the parameters are added
        ' as designation, comment and code.
        _COMANDO_ = "UPDATE " & _Nome_da_tabela_cliente_ & " SET " & _SQL_ & " WHERE " & _Nome_do_codigo_da_entidade_ & " = ?"

        _Command_.CommandText = _COMANDO_
        _Command_.Parameters.AddWithValue("?", If(Designacao50, ""))
        _Command_.Parameters.AddWithValue("?", Comentario50)
        _Command_.Parameters.AddWithValue("?", If(CodigoCategoria_Cliente50, ""))
        _Command_.CommandType = CommandType.Text
        _Command_.Connection = _GetLocal_Connection_
        _Reader_ = _Command_.ExecuteReader

        ' RecordsAffected on the reader gives the number of rows the UPDATE changed.
        Dim _VAR_RETORNO_POSIO_ As Integer = _Reader_.RecordsAffected


        _GetLocal_Connection_.Close()

        ' A code that matches no row gives 0 and False. Several rows sharing the code also give
        ' False, even though all of them were updated.
        If _VAR_RETORNO_POSIO_ = 1 Then
            ACTUALIZAR1 = True
        Else
            ACTUALIZAR1 = False
            Exit Function
        End If



    End Function


    ''' <summary>
    ''' Deletes the row with the given code from the table, and returns True only when exactly one
    ''' row was removed.
    ''' </summary>
    Public Function EXCLUIR11(ByVal Codigo_Categoria_Cliente50 As String) As Boolean
        '-----------------------------------------------------------------------
        '*****************************************************
        'Este metodo exclui uma categoria na tabela de dados localizada em GetLocalBD
        '*****************************************************
        Dim _Nome_da_tabela_cliente_ As String
        Dim _Nome_do_codigo_da_entidade_ As String
        _Nome_da_tabela_cliente_ = NOME_DA_TABELA_ENTIDADE
        _Nome_do_codigo_da_entidade_ = NOME_DO_CODIGO_DA_ENTIDADE

        Dim _GetLocal_Connection_ As New OleDbConnection
        Dim _Command_ As New OleDbCommand
        Dim _CONDICAO_ As String
        Dim _Reader_ As OleDbDataReader


        _GetLocal_Connection_.ConnectionString = String_de_conexao_local80
        _GetLocal_Connection_.Open()

        Dim _String_SQL_, _Comando_SQL_ As String

        _String_SQL_ = "Excluido = True"

        _CONDICAO_ = "" & _Nome_do_codigo_da_entidade_ & " = ?"

        ' Concat over a one-element array returns that string as it is, giving "DELETE FROM table
        ' WHERE codecolumn = ?".
        _Comando_SQL_ = String.Concat(New String() {"DELETE FROM " & _Nome_da_tabela_cliente_ & " WHERE " & _CONDICAO_ & ""})


        _Command_.CommandText = _Comando_SQL_
        _Command_.Parameters.AddWithValue("?", If(Codigo_Categoria_Cliente50, ""))
        _Command_.CommandType = CommandType.Text
        _Command_.Connection = _GetLocal_Connection_
        _Reader_ = _Command_.ExecuteReader
        Dim _RECORDSAFFECTED_ As Integer
        _RECORDSAFFECTED_ = _Reader_.RecordsAffected

        _GetLocal_Connection_.Close()

        ' For example, an unknown code deletes 0 rows and returns False.
        If _RECORDSAFFECTED_ = 1 Then
            EXCLUIR11 = True
        Else
            EXCLUIR11 = False
            Exit Function
        End If

    End Function

    ''' <summary>
    ''' Loads one category by code into a new ClienteCategoria that holds the code, designation and
    ''' comment.
    ''' </summary>
    Public Function BUSCAR_UM_TIMPO_DE_CLIENTE(ByVal Codigo_Categoria_Cliente50 As String) As ClienteCategoria
        '************************************************************************************************
        'Este funcao busca uma categoria na sua base de dados localizada em GetLocalBD
        '************************************************************************************************

        Dim _Nome_da_tabela_cliente_ As String
        Dim _Nome_do_codigo_da_entidade_ As String
        _Nome_da_tabela_cliente_ = NOME_DA_TABELA_ENTIDADE
        _Nome_do_codigo_da_entidade_ = NOME_DO_CODIGO_DA_ENTIDADE

        Dim _GetLocal_Connection_ As New OleDbConnection
        Dim _Command_ As New OleDbCommand
        Dim _PARAMETRO_PESQ_ As String
        Dim _Reader_ As OleDbDataReader

        _GetLocal_Connection_.ConnectionString = String_de_conexao_local80
        _GetLocal_Connection_.Open()

        _PARAMETRO_PESQ_ = "SELECT " & _Nome_do_codigo_da_entidade_ & ", Designacao, Comentario FROM " & _Nome_da_tabela_cliente_ & " WHERE " & _Nome_do_codigo_da_entidade_ & " = ?"

        Dim _Comando_SQL_ As String

        _Comando_SQL_ = _PARAMETRO_PESQ_

        _Command_.CommandText = _Comando_SQL_
        _Command_.Parameters.AddWithValue("?", If(Codigo_Categoria_Cliente50, ""))
        _Command_.CommandType = CommandType.Text
        _Command_.Connection = _GetLocal_Connection_
        _Reader_ = _Command_.ExecuteReader

        ' The result of Read is not checked. If no row matches, GetString throws, the Finally
        ' still closes the connection, and the exception reaches the caller.
        _Reader_.Read()

        ' The new object gets the same connection string and entity, so its table and column names
        ' match those of this instance.
        Dim _CLIENTE_TEMP_ As New ClienteCategoria(String_de_conexao_local80, NOME_ENTIDADE)
        Try
            _CLIENTE_TEMP_.Numero = 0
            _CLIENTE_TEMP_.Codigo_Categoria = _Reader_.GetString(0)
            _CLIENTE_TEMP_.Designacao = _Reader_.GetString(1)
            _CLIENTE_TEMP_.Comentario = _Reader_.GetString(2)
            '*-------------------------------------------------------
        Finally
            _GetLocal_Connection_.Close()
        End Try

        BUSCAR_UM_TIMPO_DE_CLIENTE = _CLIENTE_TEMP_

    End Function
    ''' <summary>
    ''' Returns the code of the category with the given designation. If several rows share that
    ''' designation, only the first row the reader returns is used.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DE_UMA_CATEGORIA_DE_CLIENTES(ByVal Designacao50 As String) As String
        '************************************************************************************************
        'Este funcao busca o codigo de uma categoria na sua base de dados localizada em GetLocalBD
        '************************************************************************************************

        Dim _Nome_da_tabela_cliente_ As String
        Dim _Nome_do_codigo_da_entidade_ As String
        _Nome_da_tabela_cliente_ = NOME_DA_TABELA_ENTIDADE
        _Nome_do_codigo_da_entidade_ = NOME_DO_CODIGO_DA_ENTIDADE

        Dim _GetLocal_Connection_ As New OleDbConnection
        Dim _Command_ As New OleDbCommand
        Dim _PARAMETROS_PESQ_ As String = " WHERE Designacao = ?"
        Dim _Reader_ As OleDbDataReader

        _GetLocal_Connection_.ConnectionString = String_de_conexao_local80
        _GetLocal_Connection_.Open()

        Dim _PARAMETRO_PESQ_, _PARAMETRO_PESQ_DASOCIADO_ As String

        _PARAMETRO_PESQ_DASOCIADO_ = _Nome_do_codigo_da_entidade_

        ' For a customer this gives "SELECT CodigoCategoriaCliente FROM tb01CategoriaClientes
        ' WHERE Designacao = ?".
        _PARAMETRO_PESQ_ = "SELECT " & _PARAMETRO_PESQ_DASOCIADO_ & " FROM " & _Nome_da_tabela_cliente_ & "" & _PARAMETROS_PESQ_ & ""

        Dim _Comando_SQL_ As String

        _Comando_SQL_ = _PARAMETRO_PESQ_

        _Command_.CommandText = _Comando_SQL_
        _Command_.Parameters.AddWithValue("?", If(Designacao50, ""))
        _Command_.CommandType = CommandType.Text
        _Command_.Connection = _GetLocal_Connection_
        _Reader_ = _Command_.ExecuteReader

        ' If no row matches, GetString below throws, and the connection is closed in Finally
        ' before the exception leaves the method.
        _Reader_.Read()

        Dim _CATEGORIA_ As String = Nothing
        Try
            _CATEGORIA_ = _Reader_.GetString(0)
        Finally
            _GetLocal_Connection_.Close()
        End Try

        BUSCAR_CODIGO_DE_UMA_CATEGORIA_DE_CLIENTES = _CATEGORIA_

    End Function

    ''' <summary>
    ''' Reverse of the lookup above: it reads the Designacao of the first row whose code equals the
    ''' argument.
    ''' </summary>
    Public Function BUSCAR_NOME_DE_UMA_CATEGORIA_DE_CLIENTES(ByVal Codigo_Categoria_Cliente5050 As String) As String
        '************************************************************************************************
        'Este funcao busca o nome de uma categoria na sua base de dados localizada em GetLocalBD
        '************************************************************************************************

        Dim _Nome_da_tabela_cliente_ As String
        Dim _Nome_do_codigo_da_entidade_ As String
        _Nome_da_tabela_cliente_ = NOME_DA_TABELA_ENTIDADE
        _Nome_do_codigo_da_entidade_ = NOME_DO_CODIGO_DA_ENTIDADE
        Dim _GetLocal_Connection_ As New OleDbConnection

        Dim _Command_ As New OleDbCommand
        Dim _PARAMETRO_PESQ_ As String

        Dim _Reader_ As OleDbDataReader

        _GetLocal_Connection_.ConnectionString = String_de_conexao_local80
        _GetLocal_Connection_.Open()

        _PARAMETRO_PESQ_ = "SELECT Designacao FROM " & _Nome_da_tabela_cliente_ & " WHERE " & _Nome_do_codigo_da_entidade_ & " = ?"

        Dim _Comando_SQL_ As String

        _Comando_SQL_ = _PARAMETRO_PESQ_

        _Command_.CommandText = _Comando_SQL_
        _Command_.Parameters.AddWithValue("?", If(Codigo_Categoria_Cliente5050, ""))
        _Command_.CommandType = CommandType.Text
        _Command_.Connection = _GetLocal_Connection_
        _Reader_ = _Command_.ExecuteReader

        _Reader_.Read()

        Dim _CATEGORIA_ As String = Nothing
        Try
            _CATEGORIA_ = _Reader_.GetString(0)
        Finally
            _GetLocal_Connection_.Close()
        End Try

        BUSCAR_NOME_DE_UMA_CATEGORIA_DE_CLIENTES = _CATEGORIA_

    End Function

    ''' <summary>
    ''' Returns True when the count query below finds no row with the given category code in the
    ''' table named by the Cliente object.
    ''' </summary>
    Public Function ESTA_CATEGORIA_NAO_TEM_NENHUM_CLIENTE(ByVal Entidade50 As String, ByVal Codigo_Categoria50 As String) As Boolean

        '************************************************************************************************
        'Este funcao verifica se esta categoria não esta a ser utilizada por nenhum clientes
        '************************************************************************************************

        Dim _Nome_da_tabela_cliente_ As String
        Dim _Nome_do_codigo_da_entidade_ As String
        ' The table name comes from a Cliente built with the same connection string and
        ' Entidade50. The column name comes from this category object, so that table must contain
        ' a column with the category code's name.
        Dim _Cliente_ As New Cliente(String_de_conexao_local80, Entidade50)
        _Nome_da_tabela_cliente_ = _Cliente_.NOME_DA_TABELA_ENTIDADE
        _Nome_do_codigo_da_entidade_ = NOME_DO_CODIGO_DA_ENTIDADE

        Dim _GetLocal_Connection_ As New OleDbConnection
        Dim _Command_ As New OleDbCommand

        Dim _Reader_ As OleDbDataReader
        Dim _Codigo_ As Integer
        _GetLocal_Connection_.ConnectionString = String_de_conexao_local80
        _GetLocal_Connection_.Open()

        Dim _PARAMETRO_PESQ_ As String

        _PARAMETRO_PESQ_ = "SELECT COUNT(" & _Nome_do_codigo_da_entidade_ & ") FROM " & _Nome_da_tabela_cliente_ & " WHERE " & _Nome_do_codigo_da_entidade_ & " = ?"

        Dim _Comando_SQL_ As String

        _Comando_SQL_ = _PARAMETRO_PESQ_

        _Command_.CommandText = _Comando_SQL_
        _Command_.Parameters.AddWithValue("?", If(Codigo_Categoria50, ""))
        _Command_.CommandType = CommandType.Text
        _Command_.Connection = _GetLocal_Connection_
        _Reader_ = _Command_.ExecuteReader

        _Reader_.Read()
        ' COUNT always returns exactly one row, so Read succeeds even when nothing matches and the
        ' value is then 0.
        _Codigo_ = _Reader_.GetInt32(0)

        _GetLocal_Connection_.Close()
        ' For example, a count of 3 returns False and a count of 0 returns True.
        ESTA_CATEGORIA_NAO_TEM_NENHUM_CLIENTE = _Codigo_ < 1

    End Function
    ''' <summary>
    ''' Counts the other categories that already use the designation Nome80. The own code is
    ''' excluded so that saving a category under its unchanged name does not match itself.
    ''' </summary>
    Public Function EXISTE_JA_UMA_CATEGORIA_ALEM_DESTA(ByVal Entidade50 As String, ByVal Codigo_Categoria50 As String, ByVal Nome80 As String) As Boolean

        '************************************************************************************************
        'Este funcao a existencia de uma categoria igual
        '************************************************************************************************

        Dim _Nome_da_tabela_cliente_ As String
        Dim _Nome_do_codigo_da_entidade_ As String

        _Nome_da_tabela_cliente_ = NOME_DA_TABELA_ENTIDADE
        _Nome_do_codigo_da_entidade_ = NOME_DO_CODIGO_DA_ENTIDADE

        Dim _GetLocal_Connection_ As New OleDbConnection
        Dim _Command_ As New OleDbCommand
        Dim _CONDICAO_ As String
        Dim _Reader_ As OleDbDataReader
        Dim _Codigo_ As Integer
        _GetLocal_Connection_.ConnectionString = String_de_conexao_local80
        _GetLocal_Connection_.Open()

        Dim _PARAMETRO_PESQ_ As String
        ' The designation is bound to the first placeholder and the own code to the second,
        ' matching the order of the AddWithValue calls.
        _CONDICAO_ = " WHERE Designacao = ? AND " & _Nome_do_codigo_da_entidade_ & " <> ?"
        _PARAMETRO_PESQ_ = "SELECT COUNT(" & _Nome_do_codigo_da_entidade_ & ") FROM " & _Nome_da_tabela_cliente_ & "" & _CONDICAO_ & ""

        Dim _Comando_SQL_ As String


        _Comando_SQL_ = _PARAMETRO_PESQ_

        _Command_.CommandText = _Comando_SQL_
        _Command_.Parameters.AddWithValue("?", If(Nome80, ""))
        _Command_.Parameters.AddWithValue("?", If(Codigo_Categoria50, ""))
        _Command_.CommandType = CommandType.Text
        _Command_.Connection = _GetLocal_Connection_
        _Reader_ = _Command_.ExecuteReader

        _Reader_.Read()
        _Codigo_ = _Reader_.GetInt32(0)

        _GetLocal_Connection_.Close()
        ' For example, a different code that already has the same designation gives a count of 1,
        ' so the result is True.
        EXISTE_JA_UMA_CATEGORIA_ALEM_DESTA = _Codigo_ > 0

    End Function
    ''' <summary>
    ''' Runs the same count as ESTA_CATEGORIA_NAO_TEM_NENHUM_CLIENTE, against the table of a Cliente
    ''' built for Entidade50, but returns the number itself rather than a yes-or-no answer.
    ''' </summary>
    Public Function QUANTOS_CLIENTES_TEM_ESTA_CATEGORIA(ByVal Entidade50 As String, ByVal Codigo_Categoria50 As String) As Integer


        '************************************************************************************************
        'Este funcao conta os clientes associados a esta categoria
        '************************************************************************************************

        Dim _Nome_da_tabela_cliente_ As String
        Dim _Nome_do_codigo_da_entidade_ As String
        Dim _Cliente_ As New Cliente(String_de_conexao_local80, Entidade50)
        _Nome_da_tabela_cliente_ = _Cliente_.NOME_DA_TABELA_ENTIDADE
        _Nome_do_codigo_da_entidade_ = NOME_DO_CODIGO_DA_ENTIDADE

        Dim _GetLocal_Connection_ As New OleDbConnection
        Dim _Command_ As New OleDbCommand

        Dim _Reader_ As OleDbDataReader
        Dim _Codigo_ As Integer
        _GetLocal_Connection_.ConnectionString = String_de_conexao_local80
        _GetLocal_Connection_.Open()

        Dim _PARAMETRO_PESQ_ As String

        _PARAMETRO_PESQ_ = "SELECT COUNT(" & _Nome_do_codigo_da_entidade_ & ") FROM " & _Nome_da_tabela_cliente_ & " WHERE " & _Nome_do_codigo_da_entidade_ & " = ?"

        Dim _Comando_SQL_ As String

        _Comando_SQL_ = _PARAMETRO_PESQ_

        _Command_.CommandText = _Comando_SQL_
        _Command_.Parameters.AddWithValue("?", If(Codigo_Categoria50, ""))
        _Command_.CommandType = CommandType.Text
        _Command_.Connection = _GetLocal_Connection_
        _Reader_ = _Command_.ExecuteReader

        _Reader_.Read()
        _Codigo_ = _Reader_.GetInt32(0)

        _GetLocal_Connection_.Close()
        QUANTOS_CLIENTES_TEM_ESTA_CATEGORIA = _Codigo_

    End Function


    ''' <summary>
    ''' Returns only the designations of categories that are not marked Excluido and whose code is
    ''' not '0'. No order is requested.
    ''' </summary>
    Public Function LISTARNOMES_DE_CATEGORIAS() As List(Of String)
        '************************************************************************************************
        'Este funcao lista os nomes das catgoria
        '************************************************************************************************

        Dim _Nome_da_tabela_cliente_ As String
        Dim _Nome_do_codigo_da_entidade_ As String
        _Nome_da_tabela_cliente_ = NOME_DA_TABELA_ENTIDADE
        _Nome_do_codigo_da_entidade_ = NOME_DO_CODIGO_DA_ENTIDADE

        Dim _GetLocal_Connection_ As New OleDbConnection
        Dim _Command_ As New OleDbCommand

        Dim _Reader_ As OleDbDataReader
        _GetLocal_Connection_.ConnectionString = String_de_conexao_local80
        _GetLocal_Connection_.Open()

        Dim _PARAMETRO_PESQ_ As String

        ' The code is compared with the text '0', so a row whose code is exactly "0" never appears
        ' in these lists.
        _PARAMETRO_PESQ_ = "SELECT Designacao FROM " & _Nome_da_tabela_cliente_ & " where " & _Nome_do_codigo_da_entidade_ & " <> '0' and Excluido = False"

        Dim _Comando_SQL_ As String

        _Comando_SQL_ = _PARAMETRO_PESQ_

        _Command_.CommandText = _Comando_SQL_
        _Command_.CommandType = CommandType.Text
        _Command_.Connection = _GetLocal_Connection_
        _Reader_ = _Command_.ExecuteReader


        Dim _TABELA_TEMP_ As New List(Of String)
        '*---------------------------------------------
        While _Reader_.Read = True

            ' When no row qualifies, the loop does not run and the caller gets an empty list, not
            ' Nothing.
            _TABELA_TEMP_.Add(_Reader_.GetString(0))

        End While
        '*---------------------------------------------

        _GetLocal_Connection_.Close()

        LISTARNOMES_DE_CATEGORIAS = _TABELA_TEMP_

    End Function
    ''' <summary>
    ''' Lists the visible categories sorted by designation. Each item holds its position, code and
    ''' designation, but not its comment.
    ''' </summary>
    Public Function LISTAR_CATEGORIAS_DE_CLIENTES() As List(Of ClienteCategoria)
        '************************************************************************************************
        'Este funcao lista todas as categorias na sua base de dados localizada em GetLocalBD
        '************************************************************************************************

        Dim _Nome_da_tabela_cliente_ As String
        Dim _Nome_do_codigo_da_entidade_ As String
        _Nome_da_tabela_cliente_ = NOME_DA_TABELA_ENTIDADE
        _Nome_do_codigo_da_entidade_ = NOME_DO_CODIGO_DA_ENTIDADE

        Dim _GetLocal_Connection_ As New OleDbConnection
        Dim _Command_ As New OleDbCommand

        Dim _Reader_ As OleDbDataReader
        _GetLocal_Connection_.ConnectionString = String_de_conexao_local80
        _GetLocal_Connection_.Open()

        Dim _PARAMETRO_PESQ_ As String
        Dim _PARAMETRO_PESQ_AUXILAR_, _PARAMETRO_PESQ_AUXILAR2_ As String

        _PARAMETRO_PESQ_AUXILAR_ = "" & _Nome_do_codigo_da_entidade_ & ", Designacao"

        ' The second fragment is empty, so the selected columns are just the code and the
        ' designation.
        _PARAMETRO_PESQ_AUXILAR2_ = ""

        _PARAMETRO_PESQ_ = _PARAMETRO_PESQ_AUXILAR_ & _PARAMETRO_PESQ_AUXILAR2_

        Dim _Comando_SQL_ As String

        _Comando_SQL_ = "SELECT " & _PARAMETRO_PESQ_ & " FROM " & _Nome_da_tabela_cliente_ & " where " & _Nome_do_codigo_da_entidade_ & " <> '0' and Excluido = False ORDER BY Designacao"


        _Command_.CommandText = _Comando_SQL_
        _Command_.CommandType = CommandType.Text
        _Command_.Connection = _GetLocal_Connection_
        _Reader_ = _Command_.ExecuteReader


        Dim _TABELA_TEMP_ As New List(Of ClienteCategoria)
        '*---------------------------------------------
        Dim _CLIENTE_TEMP_ As ClienteCategoria
        Dim _CONTADOR_ As Integer
        _CONTADOR_ = 0
        While _Reader_.Read = True

            _CLIENTE_TEMP_ = New ClienteCategoria(String_de_conexao_local80, NOME_ENTIDADE)

            _CONTADOR_ = _CONTADOR_ + 1
            ' The counter follows the ORDER BY Designacao, so the third name in alphabetical order
            ' gets Numero 3, stored as the string "3".
            _CLIENTE_TEMP_.Numero = _CONTADOR_


            _CLIENTE_TEMP_.Codigo_Categoria = _Reader_.GetString(0)
            _CLIENTE_TEMP_.Designacao = _Reader_.GetString(1)

            _TABELA_TEMP_.Add(_CLIENTE_TEMP_)
        End While
        '*---------------------------------------------

        _GetLocal_Connection_.Close()

        LISTAR_CATEGORIAS_DE_CLIENTES = _TABELA_TEMP_

    End Function

        ''' <summary>
        ''' Same as LISTAR_CATEGORIAS_DE_CLIENTES, but keeps only the designations that contain
        ''' Nome50.
        ''' </summary>
        Public Function LISTAR_CATEGORIAS_DE_CLIENTES_POR_NOME(ByVal Nome50 As String) As List(Of ClienteCategoria)
        '************************************************************************************************
        'Este funcao lista as categorias com este nome na sua base de dados localizada em GetLocalBD
        '************************************************************************************************

        Dim _Nome_da_tabela_cliente_ As String
        Dim _Nome_do_codigo_da_entidade_ As String
        _Nome_da_tabela_cliente_ = NOME_DA_TABELA_ENTIDADE
        _Nome_do_codigo_da_entidade_ = NOME_DO_CODIGO_DA_ENTIDADE

        Dim _GetLocal_Connection_ As New OleDbConnection
        Dim _Command_ As New OleDbCommand
        Dim _CONDICAO_STR_ As String
        Dim _Reader_ As OleDbDataReader
        _GetLocal_Connection_.ConnectionString = String_de_conexao_local80
        _GetLocal_Connection_.Open()

        Dim _PARAMETRO_PESQ_ As String
        Dim _PARAMETRO_PESQ_AUXILAR_ As String

        _PARAMETRO_PESQ_AUXILAR_ = "" & _Nome_do_codigo_da_entidade_ & ", Designacao"

        _CONDICAO_STR_ = " WHERE " & _Nome_do_codigo_da_entidade_ & " <> '0' and Excluido = False and dESIGNACAO like ?"

        _PARAMETRO_PESQ_ = "SELECT " & _PARAMETRO_PESQ_AUXILAR_ & " FROM " & _Nome_da_tabela_cliente_ & "" & _CONDICAO_STR_ & " ORDER BY Designacao"

        Dim _Comando_SQL_ As String

        _Comando_SQL_ = _PARAMETRO_PESQ_


        _Command_.CommandText = _Comando_SQL_
        ' The text is wrapped in % on both sides, so "ssi" matches "Grossista". A Nothing argument
        ' joins as "", giving "%%", which lists every visible category.
        _Command_.Parameters.AddWithValue("?", "%" & Nome50 & "%")
        _Command_.CommandType = CommandType.Text
        _Command_.Connection = _GetLocal_Connection_
        _Reader_ = _Command_.ExecuteReader


        Dim _TABELA_TEMP_ As New List(Of ClienteCategoria)
        '*---------------------------------------------
        Dim _CLIENTE_TEMP_ As ClienteCategoria
        Dim _CONTADOR_ As Integer
        _CONTADOR_ = 0
        While _Reader_.Read = True

            _CLIENTE_TEMP_ = New ClienteCategoria(String_de_conexao_local80, NOME_ENTIDADE)

            _CONTADOR_ = _CONTADOR_ + 1
            _CLIENTE_TEMP_.Numero = _CONTADOR_


            _CLIENTE_TEMP_.Codigo_Categoria = _Reader_.GetString(0)
            _CLIENTE_TEMP_.Designacao = _Reader_.GetString(1)

            _TABELA_TEMP_.Add(_CLIENTE_TEMP_)
        End While
        '*---------------------------------------------

        _GetLocal_Connection_.Close()

        LISTAR_CATEGORIAS_DE_CLIENTES_POR_NOME = _TABELA_TEMP_

    End Function

End Class
