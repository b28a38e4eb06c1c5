' Reads and writes maintenance records in the tb06Manutencao table through OleDb. Each instance
' holds one record's fields plus the connection string that all its methods use, and every method
' opens its own connection from that string, runs one command on it and closes it. ADICIONAR1
' creates records, ACTUALIZAR1 changes them, BUSCAR_UMA_MANUTENCAO_DO_CODIGO loads one, and
' LISTAR_MANUTENCOES collects codes and reloads each through that single-record lookup. The
' remaining methods query category columns (Designacao, CodigoCategoriaAutocarro, Excluido)
' against the same table.
Imports System.Data.OleDb

Public Class Manutencao777
    Public Property Numeracao As Integer
    Public Property CodigoImobilizado As String
    Public Property CodigoManutencao As String
    ''' <summary>
    ''' Held as text even though BUSCAR_UMA_MANUTENCAO_DO_CODIGO reads a DateTime from the table;
    ''' Visual Basic converts it implicitly, using the current culture's date format.
    ''' </summary>
    Public Property DataManutencao As String
    ''' <summary>
    ''' Receives the integer column as text through implicit conversion, so an interval of 30 is
    ''' stored as "30".
    ''' </summary>
    Public Property IntervaloDeManutencao As String
    Public Property DataProximaManutencao As String
    Public Property CodigoFuncionarioTecnico As String
    Public Property NomeFuncionarioTecnico As String 'this is not on the DB table 
    Public Property CodigoJalnevanExterno As String
    Public Property TipoDeManutencao As String
    Public Property Descricao As String
    ''' <summary>
    ''' Set only by the constructor and passed on to every object this class creates, so records
    ''' loaded from a list can reach the same database.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    '==========
    Sub New(ByVal String_de_conexao_local50 As String)
        ' No connection is opened here; each method opens and closes its own connection on every
        ' call.
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' Returns a new object filled from the first row whose CodigoManutencao matches, with the
    ''' technician's name looked up as well; Numeracao is not read and stays 0.
    ''' </summary>
    Public Function BUSCAR_UMA_MANUTENCAO_DO_CODIGO(ByVal IdManutencao50 As String) As Manutencao777
        Dim StringP_Parametros As String
        Dim StringP_SQL As String
        Dim cn As New OleDbConnection
        Dim cm As New OleDbCommand

        cn.ConnectionString = String_de_conexao_local80

        cn.Open()
        StringP_Parametros = "CodigoImobilizado, CodigoManutencao, DataManutencao, IntervaloDeManutencao, DataProximaManutencao, CodigoFuncionarioTecnico, CodigoJalnevanExterno, TipoDeManutencao, DescricaoDaManutencao"

        ' OleDb binds "?" placeholders by position, so the parameter name given below does not
        ' matter, only the order in which parameters are added.
        StringP_SQL = "SELECT " & StringP_Parametros & " FROM tb06Manutencao WHERE CodigoManutencao = ?"

        cm.CommandText = StringP_SQL
        cm.CommandType = CommandType.Text
        cm.Connection = cn
        cm.Parameters.AddWithValue("@CodigoManutencao", IdManutencao50)

        Dim dr As OleDbDataReader = cm.ExecuteReader


        ' The result of Read is not checked. With no matching row, the first GetString throws, the
        ' Finally block still closes the connection, and the exception reaches the caller.
        dr.Read()
        Dim MeuManutencao As New Manutencao777(String_de_conexao_local80)
        Try

        ' Column indexes follow the order in StringP_Parametros. A NULL in any text column makes
        ' GetString throw, so every selected column must hold a value.
        MeuManutencao.CodigoImobilizado = dr.GetString(0)
        MeuManutencao.CodigoManutencao = dr.GetString(1)
        MeuManutencao.DataManutencao = dr.GetDateTime(2)
        MeuManutencao.IntervaloDeManutencao = dr.GetInt32(3)
        MeuManutencao.DataProximaManutencao = dr.GetDateTime(4)
        MeuManutencao.CodigoFuncionarioTecnico = dr.GetString(5)
        MeuManutencao.CodigoJalnevanExterno = dr.GetString(6)
        MeuManutencao.TipoDeManutencao = dr.GetString(7)
        MeuManutencao.Descricao = dr.GetString(8)
        Dim umFuncionario As New Funcionario(String_de_conexao_local80)
        ' Runs a separate lookup through Funcionario for each loaded record, using the same
        ' connection string.
        MeuManutencao.NomeFuncionarioTecnico = umFuncionario.BUSCAR_NOME_DE_UM_FUNCIONARIO_por_codigo_funcionario(MeuManutencao.CodigoFuncionarioTecnico)

        Finally
            cn.Close()
        End Try

        Return MeuManutencao
    End Function
    ''' <summary>
    ''' Lists every maintenance record tied to the given code, whether it appears as
    ''' CodigoImobilizado or as CodigoJalnevanExterno, newest DataManutencao first.
    ''' </summary>
    Public Function LISTAR_MANUTENCOES(ByVal IdImobilizadoOuExterno50 As String) As List(Of Manutencao777)
        Dim StringP_Parametros As String
        Dim cn As New OleDbConnection
        Dim cm As New OleDbCommand

        cn.ConnectionString = String_de_conexao_local80

        cn.Open()

        ' The same input is bound to both placeholders, so a row matches when either column equals
        ' it.
        Dim StringP_Opcoes As String = " WHERE CodigoImobilizado = ? or CodigoJalnevanExterno = ?"

        StringP_Parametros = "CodigoManutencao"

        cm.CommandText = "SELECT " & StringP_Parametros & " FROM tb06Manutencao" & StringP_Opcoes & " ORDER BY DataManutencao DESC"
        cm.CommandType = CommandType.Text
        cm.Connection = cn
        cm.Parameters.AddWithValue("@CodigoImobilizado", IdImobilizadoOuExterno50)
        cm.Parameters.AddWithValue("@CodigoJalnevanExterno", IdImobilizadoOuExterno50)

        Dim dr As OleDbDataReader = cm.ExecuteReader

        Dim meusManutencoes As New List(Of Manutencao777)
        Dim numero As Int32
        numero = 1
        While dr.Read
            Dim meuManutencao777 As New Manutencao777(String_de_conexao_local80)
            ' The object built on the previous line is replaced by the one this call returns. Each
            ' call opens its own connection and query while this reader is still open on the outer
            ' connection.
            meuManutencao777 = BUSCAR_UMA_MANUTENCAO_DO_CODIGO(dr.GetString(0))
            meusManutencoes.Add(meuManutencao777)


        End While
        cn.Close()
        Return meusManutencoes
    End Function
    ''' <summary>
    ''' Selects rows not marked Excluido whose Designacao contains the given text, ordered by
    ''' Designacao.
    ''' </summary>
    Public Function LISTAR_TODAS_CATEGORIAS_por_nome(ByVal Nome50 As String) As List(Of Manutencao777)
        Dim StringP_Parametros As String
        Dim cn As New OleDbConnection
        Dim cm As New OleDbCommand

        cn.ConnectionString = String_de_conexao_local80
        cn.Open()

        Dim StringP_Opcoes As String = " WHERE Excluido = False and Designacao Like ?"

        StringP_Parametros = "CodigoCategoriaAutocarro, Designacao, Comentario"

        cm.CommandText = "SELECT " & StringP_Parametros & " FROM tb06Manutencao" & StringP_Opcoes & "  ORDER BY Designacao"
        cm.CommandType = CommandType.Text
        cm.Connection = cn
        ' Wraps the input in "%" wildcards, so "bus" matches any Designacao containing "bus"
        ' anywhere, and an empty input matches every non-NULL Designacao.
        cm.Parameters.AddWithValue("@Designacao", "%" & Nome50 & "%")

        Dim dr As OleDbDataReader = cm.ExecuteReader

        Dim meusManutencoes As New List(Of Manutencao777)
        Dim numero As Int32
        numero = 1
        While dr.Read

        End While
        cn.Close()
        Return meusManutencoes
    End Function
    ''' <summary>
    ''' Inserts one maintenance record and returns the code it generated for it. Numeracao and the
    ''' code come from BUSCAR_NOVA_NUMERACAO, which is called before the insert's connection opens.
    ''' </summary>
    Public Function ADICIONAR1(ByVal IdImobilizado50 As String, ByVal IdExterno50 As String, ByVal DataManutencao50 As Date, ByVal IdFuncionario50 As String, ByVal Intervalo50 As Integer, ByVal Tipo50 As String, ByVal Comentario50 As String) As String
        Dim StringP_Valores As String
        Dim StringP_Parametros As String
        Dim StringP_SQL As String
        Dim CodigoCategoria As String = ""
        ' The next maintenance date is derived, not passed in: a date plus an interval of 30 gives
        ' the date 30 days later, and a negative interval gives an earlier date.
        Dim DataSomada As Date = DataManutencao50.AddDays(Intervalo50)


        Dim NovaNumeracao As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb06Manutencao", "Numeracao")
        ' The code is "CAT0" followed by the number without padding, so 12 becomes "CAT012" and
        ' 105 becomes "CAT0105".
        CodigoCategoria = "CAT0" & NovaNumeracao

        Dim cn As New OleDbConnection
        Dim cm As New OleDbCommand

        cn.ConnectionString = String_de_conexao_local80
        cn.Open()

        StringP_Parametros = "Numeracao, CodigoImobilizado, CodigoManutencao, DataManutencao, IntervaloDeManutencao, DataProximaManutencao, CodigoFuncionarioTecnico, CodigoJalnevanExterno, TipoDeManutencao, DescricaoDaManutencao"

        Dim P1, P2, P3 As String
        ' Ten placeholders in total, one for each column in StringP_Parametros, split over two
        ' strings.
        P1 = "?, ?, ?, ?, ?,"
        P2 = " ?, ?, ?, ?, ?"
        P3 = P1 & P2
        StringP_Valores = P3
        StringP_SQL = "INSERT INTO tb06Manutencao (" & StringP_Parametros & ") VALUES (" & StringP_Valores & ")"

        cm.CommandText = StringP_SQL
        cm.CommandType = CommandType.Text
        cm.Connection = cn
        cm.Parameters.AddWithValue("@Numeracao", NovaNumeracao)
        cm.Parameters.AddWithValue("@CodigoImobilizado", IdImobilizado50)
        cm.Parameters.AddWithValue("@CodigoManutencao", CodigoCategoria)
        ' Both dates are sent as text produced by CStr, which uses the current culture's date
        ' format, so the database must accept that format.
        cm.Parameters.AddWithValue("@DataManutencao", CStr(DataManutencao50))
        cm.Parameters.AddWithValue("@IntervaloDeManutencao", Intervalo50)
        cm.Parameters.AddWithValue("@DataProximaManutencao", CStr(DataSomada))
        cm.Parameters.AddWithValue("@CodigoFuncionarioTecnico", IdFuncionario50)
        cm.Parameters.AddWithValue("@CodigoJalnevanExterno", IdExterno50)
        cm.Parameters.AddWithValue("@TipoDeManutencao", Tipo50)
        cm.Parameters.AddWithValue("@DescricaoDaManutencao", Comentario50)

        ' ExecuteReader runs the INSERT; the returned reader is not read, and closing the
        ' connection ends it.
        Dim dr As OleDbDataReader = cm.ExecuteReader
        cn.Close()

        Return CodigoCategoria
    End Function
    ''' <summary>
    ''' Rewrites the date, interval, next date, technician, type and description of one record.
    ''' CodigoImobilizado and CodigoJalnevanExterno are left as they were, and the next date is
    ''' recomputed from the new date and interval.
    ''' </summary>
    Public Function ACTUALIZAR1(ByVal IdManutencao50 As String, ByVal DataManutencao50 As Date, ByVal IdFuncionario50 As String, ByVal Intervalo50 As Integer, ByVal Tipo50 As String, ByVal Comentario50 As String) As Boolean
        Dim StringP_Opcoes As String
        Dim StringP_Parametros As String
        Dim StringP_SQL As String
        Dim DataSomada As Date = DataManutencao50.AddDays(Intervalo50)


        Dim cn As New OleDbConnection
        Dim cm As New OleDbCommand

        cn.ConnectionString = String_de_conexao_local80
        cn.Open()

        StringP_Opcoes = " WHERE CodigoManutencao = ?"

        StringP_Parametros = " DataManutencao = ?, IntervaloDeManutencao = ?, DataProximaManutencao = ?, CodigoFuncionarioTecnico = ?, TipoDeManutencao = ?, DescricaoDaManutencao = ?"


        StringP_SQL = "UPDATE tb06Manutencao SET" & StringP_Parametros & "" & StringP_Opcoes & ""

        cm.CommandText = StringP_SQL
        cm.CommandType = CommandType.Text
        cm.Connection = cn
        cm.Parameters.AddWithValue("@DataManutencao", CStr(DataManutencao50))
        cm.Parameters.AddWithValue("@IntervaloDeManutencao", CStr(Intervalo50))
        cm.Parameters.AddWithValue("@DataProximaManutencao", CStr(DataSomada))
        cm.Parameters.AddWithValue("@CodigoFuncionarioTecnico", IdFuncionario50)
        cm.Parameters.AddWithValue("@TipoDeManutencao", Tipo50)
        cm.Parameters.AddWithValue("@DescricaoDaManutencao", Comentario50)
        ' Added last because the WHERE placeholder comes after the six SET placeholders, and OleDb
        ' binds by position.
        cm.Parameters.AddWithValue("@CodigoManutencao", IdManutencao50)

        Dim dr As OleDbDataReader = cm.ExecuteReader
        ' RecordsAffected reports how many rows the UPDATE changed.
        Dim i As Integer = dr.RecordsAffected
        cn.Close()

        ' True only for exactly one changed row; no match or several rows with the same code both
        ' give False.
        If i = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Marks rows as deleted by setting Excluido instead of removing them, so the active-name
    ''' queries filter them out. Returns True only when exactly one row was marked.
    ''' </summary>
    Public Function EXCLUIR(ByVal Codigo_Categoria50 As String) As Boolean

        Dim StringP_Valores As String
        Dim StringP_Parametros As String
        Dim StringP_SQL As String

        Dim cn As New OleDbConnection
        Dim cm As New OleDbCommand

        cn.ConnectionString = String_de_conexao_local80
        cn.Open()

        StringP_Parametros = "Excluido = True"
        StringP_SQL = "UPDATE tb06Manutencao SET " & StringP_Parametros & " WHERE CodigoCategoriaAutocarro = ?"

        cm.CommandText = StringP_SQL
        cm.CommandType = CommandType.Text
        cm.Connection = cn
        cm.Parameters.AddWithValue("@CodigoCategoriaAutocarro", Codigo_Categoria50)
        Dim dr As OleDbDataReader = cm.ExecuteReader
        Dim i As Integer = dr.RecordsAffected
        cn.Close()

        If i = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Returns the Designacao of the first row with the given CodigoCategoriaAutocarro. With no
    ''' match, GetString throws after the connection is closed in Finally, so Nothing is never
    ''' returned.
    ''' </summary>
    Public Function BUSCAR_NOME_DE_CATEGORIA(ByVal CodigoCategoria50 As String) As String
        Dim StringP_SQL As String
        Dim cn As New OleDbConnection
        Dim cm As New OleDbCommand

        cn.ConnectionString = String_de_conexao_local80
        cn.Open()

        StringP_SQL = "SELECT Designacao FROM tb06Manutencao WHERE CodigoCategoriaAutocarro = ?"

        cm.CommandText = StringP_SQL
        cm.CommandType = CommandType.Text
        cm.Connection = cn
        cm.Parameters.AddWithValue("@CodigoCategoriaAutocarro", CodigoCategoria50)
        Dim dr As OleDbDataReader = cm.ExecuteReader


        Dim NomeCategoria As String = Nothing
        Try
            dr.Read()
            NomeCategoria = dr.GetString(0)
        Finally
            cn.Close()
        End Try
        Return NomeCategoria
    End Function
    ''' <summary>
    ''' Reverse of BUSCAR_NOME_DE_CATEGORIA: returns the first CodigoCategoriaAutocarro whose
    ''' Designacao equals the input exactly, and throws when there is no match.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DE_CATEGORIA(ByVal DesignacaoCategoria50 As String) As String
        Dim StringP_SQL As String
        Dim cn As New OleDbConnection
        Dim cm As New OleDbCommand

        cn.ConnectionString = String_de_conexao_local80
        cn.Open()

        StringP_SQL = "SELECT CodigoCategoriaAutocarro FROM tb06Manutencao WHERE Designacao = ?"

        cm.CommandText = StringP_SQL
        cm.CommandType = CommandType.Text
        cm.Connection = cn
        cm.Parameters.AddWithValue("@Designacao", DesignacaoCategoria50)
        Dim dr As OleDbDataReader = cm.ExecuteReader


        Dim CodigoCategoria As String = Nothing
        Try
            dr.Read()
            CodigoCategoria = dr.GetString(0)
        Finally
            cn.Close()
        End Try
        Return CodigoCategoria
    End Function
    ''' <summary>
    ''' Counts rows with the given Designacao. The Boolean result is converted to the declared
    ''' String return type, so callers receive "True" or "False".
    ''' </summary>
    Public Function ESTA_CATEGORIA_JA_EXISTE(ByVal Nome_do_Produto50 As String) As String
        Dim StringP_Opcoes As String
        Dim StringP_SQL As String
        Dim cn As New OleDbConnection
        Dim cm As New OleDbCommand

        cn.ConnectionString = String_de_conexao_local80
        cn.Open()

        StringP_Opcoes = " WHERE Designacao = ?"

        StringP_SQL = "SELECT COUNT(CodigoCategoriaAutocarro) FROM tb06Manutencao" & StringP_Opcoes & ""

        cm.CommandText = StringP_SQL
        cm.CommandType = CommandType.Text
        cm.Connection = cn
        cm.Parameters.AddWithValue("@Designacao", Nome_do_Produto50)
        Dim dr As OleDbDataReader = cm.ExecuteReader

        dr.Read()
        Dim EstaCategoriaJaExiste As Boolean
        Dim NumeroDeCategoriasAchadas As Int32
        ' COUNT always yields one row, so Read here needs no check; a count of 0 means the name is
        ' unused.
        NumeroDeCategoriasAchadas = dr.GetInt32(0)

        If NumeroDeCategoriasAchadas > 0 Then
            EstaCategoriaJaExiste = True
        Else
            EstaCategoriaJaExiste = False
        End If

        cn.Close()

        Return EstaCategoriaJaExiste
    End Function
    ''' <summary>
    ''' Returns the Designacao of every row not marked Excluido, sorted by name; duplicates are kept
    ''' and a NULL name makes GetString throw.
    ''' </summary>
    Public Function LISTAR_NOME_DE_CATEGORIA_Activas() As List(Of String)
        Dim StringP_Opcoes As String
        Dim StringP_SQL As String
        Dim cn As New OleDbConnection
        Dim cm As New OleDbCommand

        cn.ConnectionString = String_de_conexao_local80
        cn.Open()

        'for Excluido
        StringP_Opcoes = " where Excluido = False"


        StringP_SQL = "SELECT Designacao FROM tb06Manutencao" & StringP_Opcoes & " ORDER BY Designacao"

        cm.CommandText = StringP_SQL
        cm.CommandType = CommandType.Text
        cm.Connection = cn
        Dim dr As OleDbDataReader = cm.ExecuteReader


        Dim MinhasDesignacoesDeCategorias As New List(Of String)
        Dim Designacao As String
        While dr.Read

            Designacao = dr.GetString(0)
            MinhasDesignacoesDeCategorias.Add(Designacao)
        End While
        cn.Close()
        Return MinhasDesignacoesDeCategorias
    End Function


End Class
