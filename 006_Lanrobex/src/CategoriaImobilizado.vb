' Reads and writes category records (designation, rate, time, time unit, accounting account,
' nature, amortization type, remarks) in the tb06CategoriaImobilizados table through OleDb, plus
' one permanent delete against PGC_Imobilizados. Each instance holds a single connection string,
' given by the one-argument constructor. Every data method opens its own connection with that
' string, runs one parameterized command and closes the connection. The shared functions at the
' top take the connection string first, build a short-lived instance and forward the remaining
' arguments to the instance method of the same name. Loaded rows are copied into new
' CategoriaImobilizado objects whose properties mirror the table columns.
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports Torvalor
Public Class CategoriaImobilizado

    ''' <summary>
    ''' None of the read methods here fill this property, so objects returned by
    ''' BUSCAR_UMA_CATEGORIA_DE_IMOBILIZADO or LISTAR keep the Integer default of 0.
    ''' </summary>
    Property Numeracao As Integer
    ''' <summary>
    ''' Holds the CodigoCategoriaImobilizado column, which is the key that every single-row update
    ''' and lookup in this class filters on.
    ''' </summary>
    Property Codigo_Categoria_Imobilizado As String
    Property Designacao As String
    ''' <summary>
    ''' Filled with GetDouble here and Tempo with GetInt32, so the column types must be exactly
    ''' Double and Int32; any other stored type makes the reader throw an InvalidCastException.
    ''' </summary>
    Property Taxa As Double
    Property Tempo As Integer
    Property Conta_Contabil As String
    Property Natureza As String
    Property Tipo_Amortizacao As String
    Property UnidadeDeTempo As String
    Property Observacao As String

    ''' <summary>
    ''' Every data method reads this connection string. With the parameterless constructor it stays
    ''' Nothing, so an OleDbConnection.Open on such an instance fails before any SQL runs.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' Binds the instance to one database; the shared functions and the read methods create their
    ''' objects through this constructor.
    ''' </summary>
    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Builds an object with no connection string, usable only as a value holder, not for the data
    ''' methods.
    ''' </summary>
    Sub New()
    End Sub

#Region "Forma partilhada: a string de conexão vem primeiro"
    ''' <summary>
    ''' The shared and instance ADICIONAR are overloads told apart by argument count: 9 here against
    ''' 8. An extra leading string therefore selects this shared form.
    ''' </summary>
    Shared Function ADICIONAR(ByVal St50 As String, ByVal Designacao50 As String, ByVal Taxa50 As Double, ByVal Tempo50 As Integer, ByVal Unidade_de_Tempo50 As String, ByVal Conta_Contabil50 As String, ByVal Natureza50 As String, ByVal Tipo_Amortizacao50 As String, ByVal Observacao50 As String) As String
        Return New CategoriaImobilizado(St50).ADICIONAR(Designacao50, Taxa50, Tempo50, Unidade_de_Tempo50, Conta_Contabil50, Natureza50, Tipo_Amortizacao50, Observacao50)
    End Function

    ''' <summary>
    ''' Forwards to the instance EDITAR, so the caller gets the same "True"/"False" string result.
    ''' </summary>
    Shared Function EDITAR(ByVal St50 As String, ByVal Codigo_CategoriaImobilizado80 As String, ByVal Designacao50 As String, ByVal Taxa50 As Double, ByVal Tempo50 As Integer, ByVal Unidade_de_Tempo50 As String, ByVal Conta_Contabil50 As String, ByVal Natureza50 As String, ByVal Tipo_Amortizacao50 As String, ByVal Observacao50 As String) As String
        Return New CategoriaImobilizado(St50).EDITAR(Codigo_CategoriaImobilizado80, Designacao50, Taxa50, Tempo50, Unidade_de_Tempo50, Conta_Contabil50, Natureza50, Tipo_Amortizacao50, Observacao50)
    End Function

    ''' <summary>
    ''' Forwards to the instance soft delete; the caller gets "True" only when exactly one row was
    ''' flagged.
    ''' </summary>
    Shared Function EXCLUIR_PARA_RECICLAGEM(ByVal St50 As String, ByVal Codigo_CategoriaImobilizado80 As String) As String
        Return New CategoriaImobilizado(St50).EXCLUIR_PARA_RECICLAGEM(Codigo_CategoriaImobilizado80)
    End Function

    ''' <summary>
    ''' Forwards to the instance lookup, which throws when the code is not found.
    ''' </summary>
    Shared Function BUSCAR_UMA_CATEGORIA_DE_IMOBILIZADO(ByVal St50 As String, ByVal Id_Categoria_Imobilizado50 As String) As CategoriaImobilizado
        Return New CategoriaImobilizado(St50).BUSCAR_UMA_CATEGORIA_DE_IMOBILIZADO(Id_Categoria_Imobilizado50)
    End Function
#End Region

    ''' <summary>
    ''' Inserts one new row and returns its formatted code. Numeracao and CodigoCategoriaImobilizado
    ''' are produced here and are never taken from the caller.
    ''' </summary>
    Function ADICIONAR(ByVal Designacao50 As String, ByVal Taxa50 As Double, ByVal Tempo50 As Integer, ByVal Unidade_de_Tempo50 As String, ByVal Conta_Contabil50 As String, ByVal Natureza50 As String, ByVal Tipo_Amortizacao50 As String, ByVal Observacao50 As String) As String
        ' The Numeracao value comes from the Torvalor helper, given this connection, the table
        ' name and the column name. It is obtained in a separate step before this method's own
        ' connection is opened.
        Dim Novo_Codigo_Da_Nova_Entrada = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb06CategoriaImobilizados", "Numeracao")
        ' The formatted form of the number is written to CodigoCategoriaImobilizado and is also
        ' the method's return value. Callers use it as the key for EDITAR and the lookups.
        Dim Codigo_Da_Nova_Entrada_Formatado = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Novo_Codigo_Da_Nova_Entrada, 3)
        '--------------------------------------------------------------------------
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        '--------------------------------------------------------------------------
        'Definir os campos
        '-------------------------
        Dim Campos As String
        ' Campos01 ends with a comma, so joining it directly to Campos02 still gives a valid
        ' ten-column list. Note that Natureza comes before ContaContabil in this list.
        Dim Campos01 As String = "Numeracao, CodigoCategoriaImobilizado, Designacao, Taxa, Tempo, UnidadeDeTempo,"
        Dim Campos02 As String = "Natureza, ContaContabil, TipoAmortizacao, Observacao"
        Campos = Campos01 + Campos02
        '--------------------------------------------------------------------------
        'Definir os Valores
        '-------------------------
        Dim Valores As String
        Dim Valores01 As String = "?, ?, ?, ?, "
        Dim Valores02 As String = "?, ?, ?,"
        Dim Valores03 As String = "?, ?, ?"
        ' The pieces hold 4 + 3 + 3 = 10 placeholders, one for each of the ten columns in Campos.
        ' Adding a column means adding both a placeholder and a parameter.
        Valores = Valores01 + Valores02 + Valores03
        '--------------------------------------------------------------------------
        'Definir o comando do SQL
        '-------------------------    
        Dim SQL_Insertion As String
        SQL_Insertion = "INSERT INTO tb06CategoriaImobilizados (" & Campos & ") VALUES (" + Valores + ")"
        Comando.CommandText = SQL_Insertion
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ' OleDb binds "?" parameters by position and ignores their names. The AddWithValue calls
        ' must therefore follow the Campos order exactly, including Natureza before
        ' Conta_Contabil.
        Comando.Parameters.AddWithValue("?", Novo_Codigo_Da_Nova_Entrada)
        ' If(x, "") turns a Nothing argument into an empty string, so these text columns receive
        ' "" instead of DBNull.
        Comando.Parameters.AddWithValue("?", If(Codigo_Da_Nova_Entrada_Formatado, ""))
        Comando.Parameters.AddWithValue("?", If(Designacao50, ""))
        Comando.Parameters.AddWithValue("?", Taxa50)
        Comando.Parameters.AddWithValue("?", Tempo50)
        Comando.Parameters.AddWithValue("?", If(Unidade_de_Tempo50, ""))
        Comando.Parameters.AddWithValue("?", If(Natureza50, ""))
        Comando.Parameters.AddWithValue("?", If(Conta_Contabil50, ""))
        Comando.Parameters.AddWithValue("?", If(Tipo_Amortizacao50, ""))
        ' The reader returned by ExecuteReader is never read. The method returns the formatted
        ' code whatever the affected-row count is, so a failed insert shows up only as an
        ' exception.
        Comando.Parameters.AddWithValue("?", If(Observacao50, ""))
        '--------------------------------------------------------------------------
        'Executar o comando
        '-------------------------
        Dim Conjunto_de_Registos As OleDbDataReader = Comando.ExecuteReader()
        'Fechar a conxao com o banco de dados
        Conexao.Close()
        '--------------------------------------------------------------------------
        Return Codigo_Da_Nova_Entrada_Formatado
    End Function

    ''' <summary>
    ''' The return type is String, so the Boolean results below become the text "True" or "False".
    ''' Only the code parameter selects the row; all eight other columns are overwritten.
    ''' </summary>
    Function EDITAR(ByVal Codigo_CategoriaImobilizado80 As String, ByVal Designacao50 As String, ByVal Taxa50 As Double, ByVal Tempo50 As Integer, ByVal Unidade_de_Tempo50 As String, ByVal Conta_Contabil50 As String, ByVal Natureza50 As String, ByVal Tipo_Amortizacao50 As String, ByVal Observacao50 As String) As String
        '--------------------------------------------------------------------------
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        '--------------------------------------------------------------------------
        'Definir os campos
        '-------------------------
        Dim Campos As String
        Dim Campos01 As String = "Designacao = ?, Taxa = ?, Tempo = ?,"
        Dim Campos02 As String = " UnidadeDeTempo = ?, ContaContabil = ?, "
        Dim Campos03 As String = "Natureza = ?, TipoAmortizacao = ?, "
        Dim Campos04 As String = "Observacao = ?"
        Dim Campos05 As String = ""
        Campos = Campos01 + Campos02 + Campos03 + Campos04 + Campos05
        '--------------------------------------------------------------------------
        'Definir as condicoes
        Dim Condicao_Verba01 As String = "CodigoCategoriaImobilizado = ?"
        '--------------------------------------------------------------------------
        Dim Sql_UPDATE As String
        ' The SET list holds eight placeholders and the WHERE clause one more, giving nine
        ' parameters in total. The key is bound last.
        Sql_UPDATE = "UPDATE tb06CategoriaImobilizados SET " + Campos + " WHERE " & Condicao_Verba01 + ""
        '--------------------------------------------------------------------------
        'Definir os parametros dos comandos do Banco de Dados
        Comando.CommandText = Sql_UPDATE
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ' Parameters follow the SET order (UnidadeDeTempo, ContaContabil, Natureza), and the code
        ' follows them to match the WHERE placeholder.
        Comando.Parameters.AddWithValue("?", If(Designacao50, ""))
        Comando.Parameters.AddWithValue("?", Taxa50)
        Comando.Parameters.AddWithValue("?", Tempo50)
        Comando.Parameters.AddWithValue("?", If(Unidade_de_Tempo50, ""))
        Comando.Parameters.AddWithValue("?", If(Conta_Contabil50, ""))
        Comando.Parameters.AddWithValue("?", If(Natureza50, ""))
        Comando.Parameters.AddWithValue("?", If(Tipo_Amortizacao50, ""))
        Comando.Parameters.AddWithValue("?", If(Observacao50, ""))
        Comando.Parameters.AddWithValue("?", If(Codigo_CategoriaImobilizado80, ""))
        '--------------------------------------------------------------------------
        'Executar o comando
        Dim Conjunto_de_Registos As OleDbDataReader = Comando.ExecuteReader()
        ' For an UPDATE run through ExecuteReader, RecordsAffected gives the number of changed
        ' rows. It is read here, before the connection is closed.
        Dim Linhas_Afectadas As Integer = Conjunto_de_Registos.RecordsAffected
        Conexao.Close()

        ' Only exactly one changed row counts as success. An unknown code gives 0 and so "False".
        ' Two rows sharing a code gives 2, also "False", even though both rows were updated.
        If Linhas_Afectadas = 1 Then
            Return (True)
        Else
            Return (False)
        End If
    End Function

    ''' <summary>
    ''' Marks the row as deleted by setting Excluido to True; the row stays in the table. The result
    ''' follows the same "True"/"False" rule as EDITAR.
    ''' </summary>
    Function EXCLUIR_PARA_RECICLAGEM(ByVal Codigo_CategoriaImobilizado80 As String) As String
        '--------------------------------------------------------------------------
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        '--------------------------------------------------------------------------
        'Definir os campos
        '-------------------------
        Dim Campos As String
        ' The flag value is written into the SQL text, so the code is the only bound parameter.
        Dim Campos01 As String = "Excluido = True"
        Campos = Campos01
        '--------------------------------------------------------------------------
        'Definir as condicoes
        Dim Condicao_Verba01 As String = "CodigoCategoriaImobilizado = ?"
        '--------------------------------------------------------------------------
        Dim Sql_UPDATE As String
        Sql_UPDATE = "UPDATE tb06CategoriaImobilizados SET " + Campos + " WHERE " & Condicao_Verba01 + ""
        '--------------------------------------------------------------------------
        'Definir os parametros dos comandos do Banco de Dados
        Comando.CommandText = Sql_UPDATE
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Codigo_CategoriaImobilizado80, ""))
        '--------------------------------------------------------------------------
        'Executar o comando
        Dim Conjunto_de_Registos As OleDbDataReader = Comando.ExecuteReader()
        Dim Linhas_Afectadas As Integer = Conjunto_de_Registos.RecordsAffected
        Conexao.Close()

        If Linhas_Afectadas = 1 Then
            Return (True)
        Else
            Return (False)
        End If
    End Function

    ''' <summary>
    ''' Permanently deletes from PGC_Imobilizados, not from the category table. It matches on both
    ''' the asset code and the company code. The outcome is shown to the user in a dialog rather
    ''' than returned.
    ''' </summary>
    Sub EXCLUIR_DEFINITIVAMENTE(ByVal CodigoImobilizado50 As String, ByVal Codigo_da_Empresa50 As Integer)
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        ' Two placeholders, bound in order: first the asset code, then the company code.
        Comando.CommandText = "DELETE FROM PGC_Imobilizados WHERE CodigoImobilizado = ? AND CodigoEmpresa = ?"
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(CodigoImobilizado50, ""))
        Comando.Parameters.AddWithValue("?", Codigo_da_Empresa50)
        Dim Conjunto_de_Registos As OleDbDataReader = Comando.ExecuteReader()
        Conexao.Close()
        Dim Linhas_Afectadas As Integer = Conjunto_de_Registos.RecordsAffected
        ' The success dialog appears only when exactly one row was removed. Zero rows or several
        ' rows both show the error dialog.
        If Linhas_Afectadas = 1 Then
            MessageBox.Show("REGISTO EXCLUÍDO COM SUCESSO!", "Supressão de registo", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("Falh! Não foi possível concluir a operação de exclusão.", "Supressão de registo", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Expects the code to exist and every selected column to be non-null. The result of Read is
    ''' not checked, so a missing row or a DBNull value makes the Get calls throw.
    ''' </summary>
    Function BUSCAR_UMA_CATEGORIA_DE_IMOBILIZADO(ByVal Id_Categoria_Imobilizado50 As String) As CategoriaImobilizado
        '--------------------------------------------------------------------------
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        '--------------------------------------------------------------------------
        'Definir os campos
        '-------------------------
        Dim Campos As String
        ' The position of each column in this list is the ordinal used by the Get calls below: 0
        ' for the code through 8 for Observacao.
        Dim Campos01 As String = "CodigoCategoriaImobilizado, Designacao, Taxa, Tempo, UniDadeDeTempo, ContaContabil, Natureza,"
        Dim Campos02 As String = " TipoAmortizacao, Observacao"
        Campos = Campos01 + Campos02
        '--------------------------------------------------------------------------
        'Defurnir condicoes de seleccao
        Dim Condicao_Verba01 As String = "CodigoCategoriaImobilizado = ?"
        '--------------------------------------------------------------------------
        'Construir o comando SQL
        Dim Sql_SELECT As String
        Sql_SELECT = "SELECT " + Campos + " FROM tb06CategoriaImobilizados WHERE " + Condicao_Verba01 + ""
        '--------------------------------------------------------------------------
        'Executar o comando SQL
        '-------------------------
        Comando.CommandText = Sql_SELECT
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Id_Categoria_Imobilizado50, ""))
        Dim Conjunto_de_Registos As OleDbDataReader = Comando.ExecuteReader()
        Conjunto_de_Registos.Read()
        ' The new object carries this instance's connection string, so its own data methods can be
        ' called directly.
        Dim Categoria As New CategoriaImobilizado(String_de_conexao_local80)
        Categoria.Codigo_Categoria_Imobilizado = Conjunto_de_Registos.GetString(0)
        Categoria.Designacao = Conjunto_de_Registos.GetString(1)
        ' Ordinal 2 is Taxa and ordinal 3 is Tempo, matching the SELECT list; these must be a
        ' Double and an Int32 respectively.
        Categoria.Taxa = Conjunto_de_Registos.GetDouble(2)
        Categoria.Tempo = Conjunto_de_Registos.GetInt32(3)
        Categoria.UnidadeDeTempo = Conjunto_de_Registos.GetString(4)
        Categoria.Conta_Contabil = Conjunto_de_Registos.GetString(5)
        Categoria.Natureza = Conjunto_de_Registos.GetString(6)
        Categoria.Tipo_Amortizacao = Conjunto_de_Registos.GetString(7)
        Categoria.Observacao = Conjunto_de_Registos.GetString(8)
        Conexao.Close()
        Return Categoria
    End Function

    ''' <summary>
    ''' Returns the Designacao for a code. Unlike the other single-value lookups, it returns an
    ''' empty string instead of throwing when no row matches.
    ''' </summary>
    Function BUSCAR_NOME_DE_UMA_CATEGORIA_DE_IMOBILIZADO(ByVal Codigo_Tipo_Imobilizado50 As String) As String
        '--------------------------------------------------------------------------
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        '--------------------------------------------------------------------------
        'Definir os campos
        '-------------------------
        Dim Campos As String = "Designacao"
        '--------------------------------------------------------------------------
        'Defurnir condicoes de seleccao
        Dim Condicao_Verba01 As String = "CodigoCategoriaImobilizado = ?"
        '--------------------------------------------------------------------------
        'Construir o comando SQL
        Dim Sql_SELECT As String
        Sql_SELECT = "SELECT " + Campos + " FROM tb06CategoriaImobilizados WHERE " + Condicao_Verba01 + ""
        '--------------------------------------------------------------------------
        'Executar o comando SQL
        '-------------------------
        Comando.CommandText = Sql_SELECT
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Codigo_Tipo_Imobilizado50, ""))
        Dim Conjunto_de_Registos As OleDbDataReader = Comando.ExecuteReader()
        If Not Conjunto_de_Registos.Read() Then
            Conexao.Close()
            Return ""
        End If
        ' The value comes back exactly as stored. An unknown code makes the Read above return
        ' False, and an empty string is returned.
        Dim Designacao = Conjunto_de_Registos.GetString(0)
        Conexao.Close()
        Return Designacao
    End Function

    ''' <summary>
    ''' Returns the Tempo column for a code. A missing row or a null Tempo value makes GetInt32
    ''' throw.
    ''' </summary>
    Function BUSCAR_TEMPO_DE_UMA_CATEGORIA_DE_IMOBILIZADO(ByVal Codigo_Tipo_Imobilizado50 As String) As Integer
        '--------------------------------------------------------------------------
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        '--------------------------------------------------------------------------
        'Definir os campos
        '-------------------------
        Dim Campos As String = "Tempo"
        '--------------------------------------------------------------------------
        'Defurnir condicoes de seleccao
        Dim Condicao_Verba01 As String = "CodigoCategoriaImobilizado = ?"
        '--------------------------------------------------------------------------
        'Construir o comando SQL
        Dim Sql_SELECT As String
        Sql_SELECT = "SELECT " + Campos + " FROM tb06CategoriaImobilizados WHERE " + Condicao_Verba01 + ""
        '--------------------------------------------------------------------------
        'Executar o comando SQL
        '-------------------------
        Comando.CommandText = Sql_SELECT
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Codigo_Tipo_Imobilizado50, ""))
        Dim Conjunto_de_Registos As OleDbDataReader = Comando.ExecuteReader()
        ' The result of Read is not checked, so the GetInt32 below relies on a matching row
        ' existing.
        Conjunto_de_Registos.Read()
        Dim Designacao = Conjunto_de_Registos.GetInt32(0)
        Conexao.Close()
        Return Designacao
    End Function

    ''' <summary>
    ''' Reverse lookup from designation to code. If several rows share a designation, the first row
    ''' the provider returns is used; with no ORDER BY, which row that is isn't fixed.
    ''' </summary>
    Function BUSCAR_CODIGO_DE_UMA_CATEGORIA_DE_IMOBILIZADO(ByVal Designacao50 As String) As String
        '--------------------------------------------------------------------------
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        '--------------------------------------------------------------------------
        'Definir os campos
        '-------------------------
        Dim Campos As String = "CodigoCategoriaImobilizado"
        '--------------------------------------------------------------------------
        'Defurnir condicoes de seleccao
        Dim Condicao_Verba01 As String = "Designacao = ?"
        '--------------------------------------------------------------------------
        'Construir o comando SQL
        Dim Sql_SELECT As String
        Sql_SELECT = "SELECT " + Campos + " FROM tb06CategoriaImobilizados WHERE " + Condicao_Verba01 + ""
        '--------------------------------------------------------------------------
        'Executar o comando SQL
        '-------------------------
        Comando.CommandText = Sql_SELECT
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("?", If(Designacao50, ""))
        Dim Conjunto_de_Registos As OleDbDataReader = Comando.ExecuteReader()
        ' The result of Read is not checked, so an unknown designation makes GetString throw
        ' instead of returning a value.
        Conjunto_de_Registos.Read()
        Dim Designacao = Conjunto_de_Registos.GetString(0)
        Conexao.Close()
        Return Designacao
    End Function

    ''' <summary>
    ''' Returns every Designacao in provider order, with no filter on Excluido and no sorting. A
    ''' null designation makes GetString throw.
    ''' </summary>
    Function LISTARAR_CATEGORIAS() As List(Of String)
        '--------------------------------------------------------------------------
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        '--------------------------------------------------------------------------
        'Definir os campos
        '-------------------------
        Dim Campos As String = "Designacao"
        Dim Sql_SELECT As String
        ' No WHERE clause here, so rows flagged by EXCLUIR_PARA_RECICLAGEM are included.
        Sql_SELECT = "SELECT " + Campos + " FROM tb06CategoriaImobilizados"
        '--------------------------------------------------------------------------
        'Executar o comando SQL
        '-------------------------
        Comando.CommandText = Sql_SELECT
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim Conjunto_de_Produtos As OleDbDataReader = Comando.ExecuteReader()
        '--------------------------------------------------------------------------
        'Capcionar os dados do banco de dados
        Dim Lista_de_Categorias_de_Imobilizado = New List(Of String)
        ' Read returns False after the last row, so an empty table gives an empty list, not
        ' Nothing.
        While Conjunto_de_Produtos.Read()
            Dim Categoria = Conjunto_de_Produtos.GetString(0)
            Lista_de_Categorias_de_Imobilizado.Add(Categoria)
        End While
        Conexao.Close()
        Return Lista_de_Categorias_de_Imobilizado
    End Function

    ''' <summary>
    ''' Loads every row, including rows flagged Excluido, into new objects. It uses the same column
    ''' ordinals as BUSCAR_UMA_CATEGORIA_DE_IMOBILIZADO.
    ''' </summary>
    Function LISTAR() As List(Of CategoriaImobilizado)
        '--------------------------------------------------------------------------
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        '--------------------------------------------------------------------------
        'Definir os campos
        '-------------------------
        Dim Campos As String
        Dim Campos01 As String = "CodigoCategoriaImobilizado, Designacao, Taxa, Tempo, UnidadeDeTempo, ContaContabil, Natureza,"
        Dim Campos02 As String = "TipoAmortizacao, Observacao"
        Dim Campos03 As String = ""
        Dim Campos04 As String = ""
        Dim Campos05 As String = ""
        Dim Campos06 As String = ""
        ' The four empty pieces add nothing, so the column list is just Campos01 followed by
        ' Campos02.
        Campos = Campos01 + Campos02 + Campos03 + Campos04 + Campos05 + Campos06
        '--------------------------------------------------------------------------
        Dim Sql_SELECT As String
        Sql_SELECT = "SELECT " + Campos + " FROM tb06CategoriaImobilizados"
        '--------------------------------------------------------------------------
        'Executar o comando SQL
        '-------------------------
        Comando.CommandText = Sql_SELECT
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Dim Conjunto_de_Produtos As OleDbDataReader = Comando.ExecuteReader()
        '--------------------------------------------------------------------------
        'Capcionar os dados do banco de dados
        Dim Lista_de_Categorias_de_Imobilizado = New List(Of CategoriaImobilizado)
        Dim contador As Integer = 0
        While Conjunto_de_Produtos.Read()
            ' Each row gets its own object bound to the same connection string, so items in the
            ' list can be edited or deleted through their instance methods.
            Dim Categoria As New CategoriaImobilizado(String_de_conexao_local80)
            Categoria.Codigo_Categoria_Imobilizado = Conjunto_de_Produtos.GetString(0)
            Categoria.Designacao = Conjunto_de_Produtos.GetString(1)
            Categoria.Taxa = Conjunto_de_Produtos.GetDouble(2)
            Categoria.Tempo = Conjunto_de_Produtos.GetInt32(3)
            Categoria.UnidadeDeTempo = Conjunto_de_Produtos.GetString(4)
            Categoria.Conta_Contabil = Conjunto_de_Produtos.GetString(5)
            Categoria.Natureza = Conjunto_de_Produtos.GetString(6)
            Categoria.Tipo_Amortizacao = Conjunto_de_Produtos.GetString(7)
            Categoria.Observacao = Conjunto_de_Produtos.GetString(8)
            Lista_de_Categorias_de_Imobilizado.Add(Categoria)
            contador = contador + 1
        End While
        ' The connection is closed only after the loop has read every row, because the reader
        ' depends on the open connection.
        Conexao.Close()
        Return Lista_de_Categorias_de_Imobilizado
    End Function

End Class
