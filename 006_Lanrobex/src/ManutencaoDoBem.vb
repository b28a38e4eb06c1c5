' Reads, updates, deletes and counts the maintenance records of assets in tb06Manutencao over OLE
' DB and fills ManutencaoDoBem objects from them. LISTAR_MANUTENCOES fetches an asset's
' maintenance codes and calls BUSCAR_UMA_MANUTENCAO for each one. That method opens its own
' connection and also asks Funcionario for the employee's name. QUANDO_FOI_A_ULTIMA_MANUTENCA
' calls QUANTAS_MANUTENCOES_JA_SE_FEZ before it queries. Every method opens a fresh connection
' from the string given to the constructor and binds its values to positional ? placeholders,
' turning Nothing strings into empty strings.
Imports System.Data
Imports System.Data.OleDb

Public Class ManutencaoDoBem
    'qui ponho as propriedades
    Public Property NumeroOrdem As Integer
    ''' <summary>
    ''' Filled from the table column spelled CodigoMantencao, which is also the key used by the
    ''' update, delete and single-record lookup.
    ''' </summary>
    Public Property CodigoManutencao As String
    Public Property CodigoImobilizado As String
    Public Property CodigoFuncionario As String
    ''' <summary>
    ''' The dates are held as text: the value read from the table is converted to a String on
    ''' assignment.
    ''' </summary>
    Public Property DataManutencao As String
    Public Property DataRegisto As String
    Public Property TipoManutencao As String
    Public Property DescricaoGeral As String
    Public Property DescricaoTecnica As String
    ''' <summary>
    ''' Neither name is a column of tb06Manutencao. Both are set only by BUSCAR_UMA_MANUTENCAO, and
    ''' NomeFuncionario comes from a lookup in Funcionario.
    ''' </summary>
    Public Property NomeImobilizado As String
    Public Property NomeFuncionario As String
    ''' <summary>
    ''' Set once in the constructor and passed to each ManutencaoDoBem, Funcionario and Imobilizado
    ''' object the methods create.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    'ate aqui vai a propriedade

    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    '! AQUI VAIO TER OS CRUDs da Tabela!
    '-----------------------------------FUNCAO BUSCAR UMA MANUTENCAO DE UM BEM-----------------------------
    Public Function BUSCAR_UMA_MANUTENCAO(ByVal IdManutencao50 As String) As ManutencaoDoBem

        Dim Conexao_SQL As New OleDbConnection
        Dim Comando_SQL As New OleDbCommand
        Conexao_SQL.ConnectionString = String_de_conexao_local80
        Conexao_SQL.Open()
        Try

        Dim Campos_distintos_tabela1 As String = "CodigoImobilizado, CodigoFuncionario, CodigoMantencao, DataManutencao, DataRegisto,"
        Dim Campos_distintos_tabela2 As String = "TipoManutencao, DescricaoGeral, DescricaoTecnica"
        ' The trailing comma of the first part joins the two parts into eight columns, and their
        ' order matches the indexes 0 to 7 read below.
        Dim Campos_distintos As String = Campos_distintos_tabela1 + Campos_distintos_tabela2
        Dim Condicao As String = " WHERE CodigoMantencao = ?"

        Dim Sql_final As String = "SELECT " & Campos_distintos & " FROM tb06Manutencao" & Condicao & ""
        Comando_SQL.CommandText = Sql_final
        Comando_SQL.Parameters.AddWithValue("?", If(IdManutencao50, String.Empty))
        Comando_SQL.CommandType = CommandType.Text
        Comando_SQL.Connection = Conexao_SQL
        Dim Resultado As OleDbDataReader = Comando_SQL.ExecuteReader
        ' The code must exist in the table. Read's result is not checked, so with no matching row
        ' the first indexed read throws, and Finally still closes the connection.
        Resultado.Read()

        
        Dim M_do_bem As New ManutencaoDoBem(String_de_conexao_local80)

        ' Each index follows the SELECT order: 0 is CodigoImobilizado, 2 is CodigoMantencao and 7
        ' is DescricaoTecnica.
        M_do_bem.CodigoImobilizado = Resultado(0)
        'pego o sigla kaya de Funcionafio
        M_do_bem.CodigoFuncionario = Resultado(1)
        M_do_bem.CodigoManutencao = Resultado(2)
        M_do_bem.DataManutencao = Resultado(3)
        M_do_bem.DataRegisto = Resultado(4)
        M_do_bem.TipoManutencao = Resultado(5)
        M_do_bem.DescricaoGeral = Resultado(6)
        M_do_bem.DescricaoTecnica = Resultado(7)

        'funcionario
        Dim Objecto_Funcionario As New Funcionario(String_de_conexao_local80)
        Dim Objecto_Imobilizado As New Imobilizado(String_de_conexao_local80)

        M_do_bem.NomeImobilizado = "kkkkkkkkkkkk"
        ' This lookup runs on its own connection while this method's connection and reader are
        ' still open.
        M_do_bem.NomeFuncionario = Objecto_Funcionario.BUSCAR_NOME_DE_UM_FUNCIONARIO_por_codigo_funcionario(M_do_bem.CodigoFuncionario)

            ' The Return value is computed first, and then Finally closes the connection.
            Return M_do_bem
        Finally
            'APOS o fim fecho a conexao com a base de dados
            Conexao_SQL.Close()
        End Try
    End Function

    '--------------------------------------FUNCAO LISTAR AS MANUTENCOES DE UM BEM------------------------|
    Public Function LISTAR_MANUTENCOES(ByVal IdImobilizado50 As String) As List(Of ManutencaoDoBem)
        Dim Conexao_SQL As New OleDbConnection
        Dim Comando_SQL As New OleDbCommand
        Conexao_SQL.ConnectionString = String_de_conexao_local80
        Conexao_SQL.Open()

        Dim Condicao As String = " WHERE CodigoImobilizado = ?"
        Dim Campos_distintos As String = "CodigoMantencao"

        ' Ordered by DataManutencao descending, so the returned list runs from newest to oldest.
        Dim Sql_final As String = "SELECT " & Campos_distintos & " FROM tb06Manutencao" & Condicao & " ORDER BY DataManutencao DESC"
        Comando_SQL.CommandText = Sql_final
        Comando_SQL.Parameters.AddWithValue("?", If(IdImobilizado50, String.Empty))
        Comando_SQL.CommandType = CommandType.Text
        Comando_SQL.Connection = Conexao_SQL
        Dim Resultado As OleDbDataReader = Comando_SQL.ExecuteReader
        Dim Sigla_da_manutencao As String
        'crio um objecto ManutencaoDoBem
        Dim Lista_de_ManutencaoDoBem As New List(Of ManutencaoDoBem)
        Dim NUmeroDeIteracao As Integer = 1
        While Resultado.Read = True
            Dim M_do_bem As New ManutencaoDoBem(String_de_conexao_local80)

            Sigla_da_manutencao = Resultado.GetString(0)
            'faco a busca para colocar a resultado
            M_do_bem = BUSCAR_UMA_MANUTENCAO(Sigla_da_manutencao)
            Lista_de_ManutencaoDoBem.Add(M_do_bem)
        End While
        'APOS o fim fecho a conexao com a base de dados
        Conexao_SQL.Close()
        ' The list is empty when the asset has no maintenance rows.
        Return Lista_de_ManutencaoDoBem
    End Function
    '---------------------------------------------------------FUNCAO ADICIONAR UMA NOVA MANUTENCAO--------------------------------------------------------------
    Public Function ADICIONAR_NOVA_MANUTENCAO(ByVal IdImobilizado50 As String,
                                           ByVal IdFunc50 As String,
                                           ByVal DataManutencao50 As DateTime,
                                           ByVal TipoManutencao50 As String,
                                           ByVal DescricaoGeral50 As String,
                                           ByVal DescricaoTecnica50 As String) As String

    End Function

    '-----------------FUNCAO ALTERAR O DADO DE UMA DATA----------------------------
    Public Function ACTUALIZAR(ByVal IdManutencao50 As String,
                               ByVal IdImobilizado50 As String,
                               ByVal IdFunc50 As String,
                               ByVal DataManutencao50 As Date,
                               ByVal TipoManutencao50 As String,
                               ByVal DescricaoGeral50 As String,
                               ByVal DescricaoTecnica50 As String) As Boolean

        Dim ComandoSql_flag_da_Manutencao As String
        Dim Comando_SQL_UPDATE_SET As String
        Dim ComandoSql_para_a_Manutencao As String
        Dim Comando_SQL_final As String
        Dim Comando_SQL_FINAL_A_EXECUTAR As String
        '------------------------------------------------------------------------------------------------------------------------------

        Dim Conexao_SQL As New OleDbConnection
        Dim Comando_SQL As New OleDbCommand
        Conexao_SQL.ConnectionString = String_de_conexao_local80
        Conexao_SQL.Open()

        Comando_SQL_UPDATE_SET = "CodigoImobilizado = ?, " _
                                & "CodigoFuncionario = ?, " _
                                & "DataManutencao = ?,"

        Comando_SQL_UPDATE_SET = Comando_SQL_UPDATE_SET & "TipoManutencao = ?, DescricaoGeral = ?,"
        Comando_SQL_UPDATE_SET = Comando_SQL_UPDATE_SET & "DescricaoTecnica = ?"


        ComandoSql_para_a_Manutencao = Comando_SQL_UPDATE_SET
        ComandoSql_flag_da_Manutencao = " WHERE CodigoMantencao = ?"
        Comando_SQL_final = ComandoSql_para_a_Manutencao & ComandoSql_flag_da_Manutencao


        ' The full statement is "UPDATE tb06Manutencao SET CodigoImobilizado = ?,
        ' CodigoFuncionario = ?, DataManutencao = ?,TipoManutencao = ?, DescricaoGeral =
        ' ?,DescricaoTecnica = ? WHERE CodigoMantencao = ?", which has seven placeholders.
        Comando_SQL_FINAL_A_EXECUTAR = "UPDATE tb06Manutencao SET " & Comando_SQL_final & ""

        Comando_SQL.CommandText = Comando_SQL_FINAL_A_EXECUTAR
        ' Parameters bind by position: the six SET values come in the order above, and the key for
        ' the WHERE clause must stay last.
        Comando_SQL.Parameters.AddWithValue("?", If(IdImobilizado50, String.Empty))
        Comando_SQL.Parameters.AddWithValue("?", If(IdFunc50, String.Empty))
        Comando_SQL.Parameters.Add("?", OleDbType.Date).Value = DataManutencao50
        Comando_SQL.Parameters.AddWithValue("?", If(TipoManutencao50, String.Empty))
        Comando_SQL.Parameters.AddWithValue("?", If(DescricaoGeral50, String.Empty))
        Comando_SQL.Parameters.AddWithValue("?", If(DescricaoTecnica50, String.Empty))
        Comando_SQL.Parameters.AddWithValue("?", If(IdManutencao50, String.Empty))
        Comando_SQL.CommandType = CommandType.Text
        Comando_SQL.Connection = Conexao_SQL

        'FAZER A COMPARACAO SE HOUVE ALTERACAO
        Dim resultado As OleDbDataReader = Comando_SQL.ExecuteReader
        ' RecordsAffected holds the number of rows the UPDATE changed, and it is read before the
        ' connection closes.
        Dim numero_de_tabelas_que_mudaram As Integer = resultado.RecordsAffected
        'Fechaste na sexta-feira 08 de agosto de 2014
        Conexao_SQL.Close()

        ' The result is True only for exactly one changed row. An unknown code gives 0 and False,
        ' and a code shared by two rows updates both but still returns False.
        If numero_de_tabelas_que_mudaram = 1 Then
            Return True
        Else
            Return False
        End If


    End Function
    '--------------------------------------------------------------------------------------------------------------------------------------------------------------|
    '-----------------------------------------------EXCLUIR DEFINITIVAMENTE UMA MANUTENCAO DE UM IMOBILIZADO-------------------------------------------------------
    Public Function EXCLUIR_DEFINITIVAMENTE(ByVal CodigoManutencao50 As String) As Boolean

        Dim Comando_SQL_final As String
        Dim ComandoSql_flag As String

        ComandoSql_flag = " WHERE CodigoMantencao = ?"


        ' Builds "DELETE FROM tb06Manutencao WHERE CodigoMantencao = ?", which removes every row
        ' with that code.
        Comando_SQL_final = "DELETE FROM tb06Manutencao" & ComandoSql_flag & ""

        Dim Conexao_SQL As New OleDbConnection
        Dim Comando_SQL As New OleDbCommand
        Conexao_SQL.ConnectionString = String_de_conexao_local80
        Conexao_SQL.Open()


        Comando_SQL.CommandText = Comando_SQL_final
        Comando_SQL.Parameters.AddWithValue("?", If(CodigoManutencao50, String.Empty))
        Comando_SQL.CommandType = CommandType.Text
        Comando_SQL.Connection = Conexao_SQL

        'FAZER A COMPARACAO SE HOUVE ALTERACAO
        Dim resultado As OleDbDataReader = Comando_SQL.ExecuteReader
        Dim numero_de_tabelas_que_mudaram As Integer = resultado.RecordsAffected

        'Fechaste na sexta-feira 08 de agosto de 2014
        Conexao_SQL.Close()

        ' Same rule as the update: True only when exactly one row was deleted. Zero rows, or
        ' several rows sharing the code, give False.
        If numero_de_tabelas_que_mudaram = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    '-------------------------------------------------FUNCOES DE PROVEITO----------------------------------------------------------------.
    '----------------------------------------FUNCAO BUSCA O NOME,ifdata E hora eri de um assento-------------------|
    Public Function BUSCAR_NOME_DO_ASSENTOxxxxxxxxxxxxxxxxxxxxxxxxxxxKKKKKKKKKKKKKKKKKKKK(ByVal CodigoAssento0 As String) As String


        '--------------------------------------------------------------------------------------------------
        '                                       BUSCAR_NOME_DO_ASSENTO
        '------------------------------------------------------------------------------------------------

        Dim CAMPOS_para_a_BUSCA As String
        Dim Sql_final As String
        Dim Conexao_SQL As New OleDbConnection
        Dim Comando_SQL As New OleDbCommand
        Conexao_SQL.ConnectionString = String_de_conexao_local80
        Conexao_SQL.Open()

        ' Reads Designacao for a matching CodigoAssento, two columns that no other method here
        ' touches.
        CAMPOS_para_a_BUSCA = "SELECT Designacao FROM tb06Manutencao WHERE CodigoAssento = ?"
        Sql_final = "" & CAMPOS_para_a_BUSCA & ""
        Comando_SQL.CommandText = Sql_final
        Comando_SQL.Parameters.AddWithValue("?", If(CodigoAssento0, String.Empty))
        Comando_SQL.CommandType = CommandType.Text
        Comando_SQL.Connection = Conexao_SQL
       

        Dim Resultado As OleDbDataReader = Comando_SQL.ExecuteReader
        Dim nome_assento As String
        ' If several rows match, only the first one read is used. With no match, or a null
        ' Designacao, GetString throws, and the connection is then left open.
        Resultado.Read()
        nome_assento = Resultado.GetString(0)
        'APOS o fim fecho a conexao com a base de dados
        Conexao_SQL.Close()

        Return nome_assento
    End Function
    '--------------------------------------------------------------------------------------------------------------|
    '----------------------------------------FUNCAO CONFERIR QUANDO FOI A ULTIMA MANUTENCAO-------------------|
    Public Function QUANDO_FOI_A_ULTIMA_MANUTENCA(ByVal CodigoImobilizado50 As String) As Date

        ' Counts first so that a query runs only when the asset has maintenances. With none, the
        ' result stays the default Date, 1 January of year 1 at midnight. With several, the rows
        ' come newest DataManutencao first and the first one is used.
        Dim Numero_de_iteracoes As Integer
        Dim CAMPOS_para_a_BUSCA As String
        Dim Sql_final As String
        Dim ultima_data As Date

        ' The count runs first, on its own connection.
        Numero_de_iteracoes = QUANTAS_MANUTENCOES_JA_SE_FEZ(CodigoImobilizado50)


        If Numero_de_iteracoes > 0 Then
            Dim Conexao_SQL As New OleDbConnection
            Dim Comando_SQL As New OleDbCommand
            Conexao_SQL.ConnectionString = String_de_conexao_local80
            Conexao_SQL.Open()
            CAMPOS_para_a_BUSCA = "SELECT DataManutencao FROM tb06Manutencao WHERE CodigoImobilizado = ? ORDER BY DataManutencao DESC"
            Sql_final = "" & CAMPOS_para_a_BUSCA & ""

            Comando_SQL.CommandText = Sql_final
            Comando_SQL.Parameters.AddWithValue("?", If(CodigoImobilizado50, String.Empty))
            Comando_SQL.CommandType = CommandType.Text
            Comando_SQL.Connection = Conexao_SQL
            Dim Resultado As OleDbDataReader = Comando_SQL.ExecuteReader
            Resultado.Read()
            ' GetDateTime needs a non-null date in the newest row.
            ultima_data = Resultado.GetDateTime(0)
            'APOS o fim fecho a conexao com a base de dados
            Conexao_SQL.Close()

        Else
            Dim Objecto_Imobiliz As New Imobilizado(String_de_conexao_local80)
        End If

        Return ultima_data
    End Function
    '--------------------------------------------------------------------------------------------------------------|
    '----------------------------------------FUNCAO CONFERIR NOME DO ASSENTO-------------------|
    Public Function ESTE_ASSENTO_JA_EXISTExxxxxxxxxxxxxxxxxxxxxxxxx(ByVal Nome_do_Produto50 As String) As Boolean
        '-----------------------------------------------------------------------------------------------
        '          CONTAR QUANTOS ASSENTOS FORAM JA FORAM REGISTADOS CO MESMO NOME
        '-----------------------------------------------------------------------------------------------
        Dim CAMPOS_para_a_BUSCA As String
        Dim Sql_final As String
        Dim Conexao_SQL As New OleDbConnection
        Dim Comando_SQL As New OleDbCommand
        Dim Numero As Integer
        Conexao_SQL.ConnectionString = String_de_conexao_local80
        Conexao_SQL.Open()

        Dim condicao As String = " WHERE Designacao = ?"
        ' COUNT of a column skips rows where that column is null, so a row with this Designacao
        ' but a null CodigoAssento is not counted.
        CAMPOS_para_a_BUSCA = "SELECT COUNT(CodigoAssento) FROM tb06Manutencao" & condicao & ""
        Sql_final = "" & CAMPOS_para_a_BUSCA & ""

        Comando_SQL.CommandText = Sql_final
        Comando_SQL.Parameters.AddWithValue("?", If(Nome_do_Produto50, String.Empty))
        Comando_SQL.CommandType = CommandType.Text
        Comando_SQL.Connection = Conexao_SQL
        Dim Resultado As OleDbDataReader = Comando_SQL.ExecuteReader
        Resultado.Read()
        Numero = Resultado.GetInt32(0)
        Conexao_SQL.Close()

        ' Any count of 1 or more gives True. For example, two rows with the same name give a count
        ' of 2 and so True.
        If Numero > 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    '--------------------------------------------------------187-------------------------------------------------------|
    '!FUNCAO QUE CONTA AS MANUTENCOES JA FEITAS A UM BEM
    Public Function QUANTAS_MANUTENCOES_JA_SE_FEZ(ByVal CodigoImobilizado50 As String) As Integer

        Dim CAMPOS_para_a_BUSCA As String
        Dim Sql_final As String
        Dim Conexao_SQL As New OleDbConnection
        Dim Comando_SQL As New OleDbCommand
        Dim Numero As Integer
        Conexao_SQL.ConnectionString = String_de_conexao_local80
        Conexao_SQL.Open()

        Dim condicao As String = " WHERE CodigoImobilizado = ?"
        ' Every counted row matches the WHERE on CodigoImobilizado, so the column is never null
        ' there, and the count equals the number of maintenance rows for the asset.
        CAMPOS_para_a_BUSCA = "SELECT COUNT(CodigoImobilizado) FROM tb06Manutencao" & condicao & ""
        Sql_final = "" & CAMPOS_para_a_BUSCA & ""

        Comando_SQL.CommandText = Sql_final
        Comando_SQL.Parameters.AddWithValue("?", If(CodigoImobilizado50, String.Empty))
        Comando_SQL.CommandType = CommandType.Text
        Comando_SQL.Connection = Conexao_SQL
        Dim Resultado As OleDbDataReader = Comando_SQL.ExecuteReader
        Resultado.Read()
        ' COUNT returns one row even when nothing matches, so Read succeeds and the result is 0
        ' for an asset with no maintenance.
        Numero = Resultado.GetInt32(0)
        Conexao_SQL.Close()
        Return Numero
    End Function

End Class
