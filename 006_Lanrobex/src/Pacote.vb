''' <summary>
''' Pacote is both a package record and the data access for the tb18Pacotes table through OLE DB.
''' Every method opens its own connection from the string given to the constructor, runs one
''' command, and closes the connection. Values are bound to "?" placeholders, so the order of
''' AddWithValue calls must match the order of the placeholders. Lookups call Read once and do not
''' check its result, so a missing row makes the first Get call throw. BUSCAR_UM_PACOTE also asks
''' Fabrica and GastosDeMatPriDoPacote for the factory name and the prices.
''' </summary>
Public Class Pacote
    ''' <summary>
    ''' None of the read methods here set Numeracao; only the insert computes a number, and it keeps
    ''' that in a local.
    ''' </summary>
    Property Numeracao As Integer
    Property Codigo_Pacote As String
    Property Designacao As String
    Property Codigo_Fabrica As String
    Property Nome_Fabrica As String
    Property Quantidade As Integer
    Property Preco_Total As Double
    ''' <summary>
    ''' Only BUSCAR_UM_PACOTE sets the two price properties; LISTAR_LOTES_DESTA_FABRICA leaves them
    ''' at 0.
    ''' </summary>
    Property Preco_Unitario As Double
    Property Estado As String
    ''' <summary>
    ''' Holds DataAbertura as text. The DateTime read from the table is converted implicitly, so its
    ''' format follows the current culture.
    ''' </summary>
    Property Data_Compra As String
    Property Observacao As String

    ''' <summary>
    ''' Every method uses this string to open connections, and passes it to the Pacote, Fabrica and
    ''' GastosDeMatPriDoPacote objects it creates.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50

    End Sub

    Function ADICIONAR_OU_COMPRAR(ByVal Codigo_Fabrica50 As String, ByVal Quantidade50 As Double, ByVal Data50 As String, ByVal Observacao50 As String) As Boolean
        ' The new row takes its Numeracao from this lookup, and CodigoPacote is built from the
        ' same number, so the two stay paired.
        Dim numeracao80 As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb18Pacotes", "Numeracao")
        ' The package code is derived from the new number, with a length argument of 3.
        Dim codigo_de_pacote80 As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(numeracao80, 3)
        ' This value is written to the Designacao column, not to Estado. Estado is set to an empty
        ' string by this insert.
        Dim estado80 As String = codigo_de_pacote80

        Dim conecta80 As New OleDb.OleDbConnection
        Dim comanda80 As New OleDb.OleDbCommand

        conecta80.ConnectionString = String_de_conexao_local80
        conecta80.Open()

        Dim colunaas80 As String = "Numeracao, CodigoPacote, CodigoFabrica, Designacao, Quantidade, DataAbertura, Observacao, Estado"
        ' Numeracao goes in unquoted. Quantidade50 is turned into quoted text by VB's
        ' culture-dependent conversion, so 12 becomes '12'. The three "?" are bound below in this
        ' order: CodigoFabrica, DataAbertura, Observacao.
        Dim valores80 As String = "" & numeracao80 & ", '" & codigo_de_pacote80 & "', ?, '" & estado80 & "', '" & Quantidade50 & "', ?, ?, ''"

        Dim comandoSql80 As String = "INSERT INTO tb18Pacotes (" & colunaas80 & ") VALUES (" & valores80 & ")"

        comanda80.CommandText = comandoSql80
        comanda80.CommandType = CommandType.Text
        comanda80.Connection = conecta80
        ' If() turns a Nothing argument into an empty string before it is bound.
        comanda80.Parameters.AddWithValue("@CodigoFabrica", If(Codigo_Fabrica50, ""))
        comanda80.Parameters.AddWithValue("@DataAbertura", If(Data50, ""))
        comanda80.Parameters.AddWithValue("@Observacao", If(Observacao50, ""))
        ' The statement runs through ExecuteReader, and the affected-row count is not checked.
        Dim registo80 As OleDb.OleDbDataReader = comanda80.ExecuteReader


        conecta80.Close()
        ' Returns True whenever no exception was thrown, even though the count is never inspected.
        Return True
    End Function

    ''' <summary>
    ''' Overwrites Quantidade for the package whose CodigoPacote matches. Quantidade 25 and code
    ''' "007" give "UPDATE tb18Pacotes SET Quantidade = 25 WHERE CodigoPacote =?", with "?" bound to
    ''' "007".
    ''' </summary>
    Function ACTUALIZAR_CAPACIDADE_DO_LOTE(ByVal Id_do_Lote50 As String, ByVal Quantidade50 As Integer) As Boolean

        Dim conecta80 As New OleDb.OleDbConnection
        Dim comanda80 As New OleDb.OleDbCommand

        conecta80.ConnectionString = String_de_conexao_local80
        conecta80.Open()

        ' An Integer concatenates without quotes or decimals, so the SQL always gets a plain whole
        ' number here.
        Dim valores80 As String = "Quantidade = " & Quantidade50 & ""


        Dim condicao80 As String = "CodigoPacote =?"
        Dim CommandoSQL80 As String = "UPDATE tb18Pacotes SET " & valores80 & " WHERE " & condicao80 & ""

        comanda80.CommandText = CommandoSQL80
        comanda80.CommandType = CommandType.Text
        comanda80.Connection = conecta80
        comanda80.Parameters.AddWithValue("@CodigoPacote", If(Id_do_Lote50, ""))
        Dim registo80 As OleDb.OleDbDataReader = comanda80.ExecuteReader
        ' For an UPDATE, the reader reports the number of changed rows in RecordsAffected.
        Dim numero_de_registos_afectados80 As Integer = registo80.RecordsAffected

        conecta80.Close()

        ' The result is True only when exactly one row changed. No match gives 0, and duplicate
        ' codes give 2 or more; both return False.
        If numero_de_registos_afectados80 = 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Sets Estado on one package. Setting it to "Esvaziado" hides the row from the list methods
    ''' when they are asked to hide empty packages.
    ''' </summary>
    Function ACTUALIZAR_ESTADO_DE_UM_LOTE(ByVal Codigo_do_Lote50 As String, ByVal Estado50 As String) As Boolean

        Dim conecta80 As New OleDb.OleDbConnection
        Dim comanda80 As New OleDb.OleDbCommand

        conecta80.ConnectionString = String_de_conexao_local80
        conecta80.Open()

        Dim valores80 As String = "Estado = ?"


        Dim condicao80 As String = "CodigoPacote =?"
        Dim CommandoSQL80 As String = "UPDATE tb18Pacotes SET " & valores80 & " WHERE " & condicao80 & ""

        comanda80.CommandText = CommandoSQL80
        comanda80.CommandType = CommandType.Text
        comanda80.Connection = conecta80
        ' Estado must be added before CodigoPacote because the placeholders are matched by
        ' position, not by name.
        comanda80.Parameters.AddWithValue("@Estado", If(Estado50, ""))
        comanda80.Parameters.AddWithValue("@CodigoPacote", If(Codigo_do_Lote50, ""))
        Dim registo80 As OleDb.OleDbDataReader = comanda80.ExecuteReader
        Dim numero_de_registos_afectados80 As Integer = registo80.RecordsAffected

        conecta80.Close()

        If numero_de_registos_afectados80 = 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Runs the same update as ACTUALIZAR_CAPACIDADE_DO_LOTE, but reports the outcome to the user
    ''' in a message box instead of returning it.
    ''' </summary>
    Sub ACTUALIZAR_qUANTIDADE_DE_UM_LOTE(ByVal Codigo_do_Lote50 As String, ByVal Quantidade50 As Integer)
        Dim conecta80 As New OleDb.OleDbConnection
        Dim comanda80 As New OleDb.OleDbCommand

        conecta80.ConnectionString = String_de_conexao_local80
        conecta80.Open()

        Dim valores80 As String = "Quantidade = " & Quantidade50 & ""


        Dim condicao80 As String = "CodigoPacote = ?"
        Dim CommandoSQL80 As String = "UPDATE tb18Pacotes SET " & valores80 & " WHERE " & condicao80 & ""

        comanda80.CommandText = CommandoSQL80
        comanda80.CommandType = CommandType.Text
        comanda80.Connection = conecta80
        comanda80.Parameters.AddWithValue("@CodigoPacote", If(Codigo_do_Lote50, ""))
        Dim registo80 As OleDb.OleDbDataReader = comanda80.ExecuteReader
        Dim numero_de_registos_afectados80 As Integer = registo80.RecordsAffected

        If numero_de_registos_afectados80 = 1 Then
            MessageBox.Show("ACTUALIZADO!")
        Else
            MessageBox.Show("Falha ao tentar Actualizar!")
        End If

        ' The connection is closed only after the user dismisses the modal message box.
        conecta80.Close()
    End Sub
    ''' <summary>
    ''' Deletes the row whose CodigoPacote equals Codigo50. Success is reported only when exactly
    ''' one row was removed.
    ''' </summary>
    Sub EXCLUIR_IMOBILIZADO_VENDIDO(ByVal Codigo50 As String)
        Dim conecta80 As New OleDb.OleDbConnection
        Dim comanda80 As New OleDb.OleDbCommand


        conecta80.ConnectionString = String_de_conexao_local80
        conecta80.Open()

        comanda80.CommandText = "DELETE FROM tb18Pacotes WHERE CodigoPacote = ?"
        comanda80.CommandType = CommandType.Text
        comanda80.Connection = conecta80
        comanda80.Parameters.AddWithValue("@CodigoPacote", If(Codigo50, ""))
        Dim registo80 As OleDb.OleDbDataReader = comanda80.ExecuteReader

        Dim numero_de_registos_afectados80 As Integer = registo80.RecordsAffected

        If numero_de_registos_afectados80 = 1 Then
            MessageBox.Show("Escluído com sucesso!")
        Else
            MessageBox.Show("Falha ao tentar Excluír!")
        End If

        conecta80.Close()

    End Sub

    ''' <summary>
    ''' Builds a full Pacote for one code. A code with no row makes GetString(0) throw, and the
    ''' connection then stays open.
    ''' </summary>
    Function BUSCAR_UM_PACOTE(ByVal Codigo_do_Lote50 As String) As Pacote
        Dim factory As New Fabrica(String_de_conexao_local80)
        Dim gasto_de_mat_pri_no_pacote80 As New GastosDeMatPriDoPacote(String_de_conexao_local80)

        Dim conecto80 As New OleDb.OleDbConnection
        Dim comanda80 As New OleDb.OleDbCommand

        conecto80.ConnectionString = String_de_conexao_local80
        conecto80.Open()

        Dim colunaas80 As String = "CodigoPacote, CodigoFabrica, Designacao, Quantidade, DataAbertura, Estado, Observacao"
        Dim condicao80 As String = "CodigoPacote = ?"
        Dim comando_sql80 As String = "SELECT " & colunaas80 & " FROM tb18Pacotes WHERE " & condicao80 & ""

        comanda80.CommandText = comando_sql80
        comanda80.CommandType = CommandType.Text
        comanda80.Connection = conecto80
        comanda80.Parameters.AddWithValue("@CodigoPacote", If(Codigo_do_Lote50, ""))
        Dim registo80 As OleDb.OleDbDataReader = comanda80.ExecuteReader
        registo80.Read()
        Dim pacote80 As New Pacote(String_de_conexao_local80)
        ' GetString and GetInt32 throw on a DBNull column, so every selected column must hold a
        ' value. This includes Estado, which ADICIONAR_OU_COMPRAR sets to an empty string.
        pacote80.Codigo_Pacote = registo80.GetString(0)
        pacote80.Codigo_Fabrica = registo80.GetString(1)
        pacote80.Designacao = registo80.GetString(2)
        pacote80.Quantidade = registo80.GetInt32(3)
        ' DataAbertura is read as a DateTime and stored in a String property, so a NULL date
        ' throws here.
        pacote80.Data_Compra = registo80.GetDateTime(4)
        pacote80.Estado = registo80.GetString(5)
        pacote80.Observacao = registo80.GetString(6)
        ' Preco_Total must be set before the next line, because the unit price is computed from
        ' it.
        pacote80.Preco_Total = gasto_de_mat_pri_no_pacote80.BUSCAR_CMV_DESTE_cACOTE(pacote80.Codigo_Pacote)
        ' Double division, so 1500 / 30 gives 50. A Quantidade of 0 yields Infinity or NaN rather
        ' than an exception.
        pacote80.Preco_Unitario = pacote80.Preco_Total / pacote80.Quantidade
        pacote80.Nome_Fabrica = factory.BUSCAR_NOME(pacote80.Codigo_Fabrica)

        conecto80.Close()

        Return pacote80
    End Function

    ''' <summary>
    ''' Finds the code of the package with this name in this factory. When several rows match, the
    ''' first one the reader returns wins.
    ''' </summary>
    Function BUSCAR_CODIGO(ByVal Codigo_da_Fabrica50 As String, ByVal Designacao50 As String) As String
        Dim conecta80 As New OleDb.OleDbConnection
        Dim comando80 As New OleDb.OleDbCommand

        conecta80.ConnectionString = String_de_conexao_local80
        conecta80.Open()

        Dim comando_SQL80 As String = "SELECT CodigoPacote FROM tb18Pacotes WHERE Designacao= ? and CodigoFabrica= ?"
        comando80.CommandText = comando_SQL80
        comando80.CommandType = CommandType.Text
        comando80.Connection = conecta80
        ' Designacao is bound first because it is the first placeholder in the WHERE clause.
        comando80.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))
        comando80.Parameters.AddWithValue("@CodigoFabrica", If(Codigo_da_Fabrica50, ""))
        ' The Finally block closes the connection even when no row matches and GetString throws;
        ' the exception still reaches the caller.
        Try
            Dim registo80 As OleDb.OleDbDataReader = comando80.ExecuteReader
            registo80.Read()

            Dim codigoLote80 As String = registo80.GetString(0)
            Return codigoLote80
        Finally
            conecta80.Close()
        End Try
    End Function


    ''' <summary>
    ''' Uses the same lookup as BUSCAR_CODIGO but returns Estado. A row whose Estado is NULL makes
    ''' GetString throw.
    ''' </summary>
    Function BUSCAR_ESTADO_POR_NOME(ByVal Codigo_da_Fabrica50 As String, ByVal Designacao50 As String) As String
        Dim conecta80 As New OleDb.OleDbConnection
        Dim comando80 As New OleDb.OleDbCommand

        conecta80.ConnectionString = String_de_conexao_local80
        conecta80.Open()

        Dim comando_SQL80 As String = "SELECT Estado FROM tb18Pacotes WHERE Designacao= ? and CodigoFabrica= ?"
        comando80.CommandText = comando_SQL80
        comando80.CommandType = CommandType.Text
        comando80.Connection = conecta80
        comando80.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))
        comando80.Parameters.AddWithValue("@CodigoFabrica", If(Codigo_da_Fabrica50, ""))
        Try
            Dim registo80 As OleDb.OleDbDataReader = comando80.ExecuteReader
            registo80.Read()

            Dim codigoEstado80 As String = registo80.GetString(0)
            Return codigoEstado80
        Finally
            conecta80.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns True unless Estado is exactly "Esvaziado". "Cheio" or the empty string written by
    ''' ADICIONAR_OU_COMPRAR gives True, and "Esvaziado" gives False.
    ''' </summary>
    Function ESTE_LOTE_NA_ESTA_ESVAZIADO(ByVal Codigo_do_Pacote50 As String) As Boolean
        Dim conecta80 As New OleDb.OleDbConnection
        Dim comando80 As New OleDb.OleDbCommand

        conecta80.ConnectionString = String_de_conexao_local80
        conecta80.Open()

        Dim comando_SQL80 As String = "SELECT Estado FROM tb18Pacotes WHERE CodigoPacote= ?"
        comando80.CommandText = comando_SQL80
        comando80.CommandType = CommandType.Text
        comando80.Connection = conecta80
        comando80.Parameters.AddWithValue("@CodigoPacote", If(Codigo_do_Pacote50, ""))
        Dim registo80 As OleDb.OleDbDataReader = comando80.ExecuteReader
        registo80.Read()

        ' A NULL Estado makes GetString throw before the comparison is reached.
        Dim estado80 As String = registo80.GetString(0)

        conecta80.Close()
        Return Not estado80 = "Esvaziado"
    End Function


    Function BUSCAR_O_CODIGO_DA_FABRICA(ByVal Codigo_do_Pacote50 As String) As String
        Dim conecta80 As New OleDb.OleDbConnection
        Dim comando80 As New OleDb.OleDbCommand

        conecta80.ConnectionString = String_de_conexao_local80
        conecta80.Open()

        Dim comando_SQL80 As String = "SELECT CodigoFabrica FROM tb18Pacotes WHERE CodigoPacote= ?"
        comando80.CommandText = comando_SQL80
        comando80.CommandType = CommandType.Text
        comando80.Connection = conecta80
        comando80.Parameters.AddWithValue("@CodigoPacote", If(Codigo_do_Pacote50, ""))
        Dim registo80 As OleDb.OleDbDataReader = comando80.ExecuteReader
        registo80.Read()

        Dim codigo80 As String = registo80.GetString(0)
        conecta80.Close()
        Return codigo80
    End Function


    Function BUSCAR_nome(ByVal codigo_do_pacote50 As String) As String
        Dim conecta80 As New OleDb.OleDbConnection
        Dim comando80 As New OleDb.OleDbCommand

        conecta80.ConnectionString = String_de_conexao_local80
        conecta80.Open()

        Dim comando_SQL80 As String = "SELECT Designacao FROM tb18Pacotes WHERE CodigoPacote= ?"
        comando80.CommandText = comando_SQL80
        comando80.CommandType = CommandType.Text
        comando80.Connection = conecta80
        comando80.Parameters.AddWithValue("@CodigoPacote", If(codigo_do_pacote50, ""))
        Dim registo80 As OleDb.OleDbDataReader = comando80.ExecuteReader
        registo80.Read()

        Dim nome80 As String = registo80.GetString(0)
        conecta80.Close()
        Return nome80

    End Function

    ''' <summary>
    ''' Reads SubContaPai from tb18Fabricas for the factory that owns this package. The subquery
    ''' finds that factory through CodigoFabrica.
    ''' </summary>
    Function BUSCAR_Sub_conta(ByVal codigo_do_pacote50 As String) As String
        Dim conecta80 As New OleDb.OleDbConnection
        Dim comando80 As New OleDb.OleDbCommand

        conecta80.ConnectionString = String_de_conexao_local80
        conecta80.Open()

        Dim comando_SQL80 As String = "SELECT SubContaPai from tb18Fabricas  where CodigoFabrica = (select CodigoFabrica FROM tb18Pacotes WHERE CodigoPacote= ?)"


        comando80.CommandText = comando_SQL80
        comando80.CommandType = CommandType.Text
        comando80.Connection = conecta80
        comando80.Parameters.AddWithValue("@CodigoPacote", If(codigo_do_pacote50, ""))
        Dim registo80 As OleDb.OleDbDataReader = comando80.ExecuteReader
        registo80.Read()

        Dim nome80 As String = registo80.GetString(0)
        conecta80.Close()
        Return nome80

    End Function

    ''' <summary>
    ''' Collects every Designacao in tb18Pacotes, optionally leaving out the rows marked
    ''' 'Esvaziado'. The list is empty when there are no rows.
    ''' </summary>
    Function LISTAR_NOMES_DE_PACOTES(ByVal Esconder_os_Lotes_Vazios50 As Boolean) As List(Of String)
        Dim conecta80 As New OleDb.OleDbConnection
        Dim comanda80 As New OleDb.OleDbCommand

        conecta80.ConnectionString = String_de_conexao_local80
        conecta80.Open()

        Dim esvaziadpo80 As String = ""
        If Esconder_os_Lotes_Vazios50 = True Then
            ' A row whose Estado is NULL is kept; only rows marked 'Esvaziado' are hidden.
            esvaziadpo80 = " where (Estado <> 'Esvaziado' or Estado is null)"
        End If

        Dim nome_de_colunas80 As String = "Designacao"
        ' With the flag off, esvaziadpo80 stays empty and the statement has no WHERE clause.
        Dim comandoSQL80 As String = "SELECT " & nome_de_colunas80 & " FROM tb18Pacotes" & esvaziadpo80 & ""
        comanda80.CommandText = comandoSQL80
        comanda80.CommandType = CommandType.Text
        comanda80.Connection = conecta80
        Dim registo80 As OleDb.OleDbDataReader = comanda80.ExecuteReader

        Dim lista_de_nomes80 As New List(Of String)
        Dim contasdor80 As Integer = 0

        While registo80.Read
            lista_de_nomes80.Add(registo80.GetString(0))


        End While


        conecta80.Close()
        Return lista_de_nomes80
    End Function

    ''' <summary>
    ''' Collects the Designacao of the packages of one factory, optionally leaving out the rows
    ''' marked 'Esvaziado'.
    ''' </summary>
    Function LISTAR_NOMES_DE_PACOTES_DESTA_FABBRICA(ByVal Codigo_da_Fabricaa50 As String, ByVal Esconder_os_Lotes_Vazios50 As Boolean) As List(Of String)
        Dim conecta80 As New OleDb.OleDbConnection
        Dim comanda80 As New OleDb.OleDbCommand

        conecta80.ConnectionString = String_de_conexao_local80
        conecta80.Open()

        Dim esvaziadpo80 As String = " where CodigoFabrica = ?"
        If Esconder_os_Lotes_Vazios50 = True Then
            ' The parentheses are needed because AND binds tighter than OR. Without them, rows
            ' with a NULL Estado from any factory would pass.
            esvaziadpo80 = " where CodigoFabrica = ? and (Estado <> 'Esvaziado' or Estado is null)"
        End If

        Dim nome_de_colunas80 As String = "Designacao"
        Dim comandoSQL80 As String = "SELECT " & nome_de_colunas80 & " FROM tb18Pacotes" & esvaziadpo80 & ""
        comanda80.CommandText = comandoSQL80
        comanda80.CommandType = CommandType.Text
        comanda80.Connection = conecta80
        comanda80.Parameters.AddWithValue("@CodigoFabrica", If(Codigo_da_Fabricaa50, ""))
        Dim registo80 As OleDb.OleDbDataReader = comanda80.ExecuteReader

        Dim lista_de_nomes80 As New List(Of String)
        Dim contasdor80 As Integer = 0

        While registo80.Read
            lista_de_nomes80.Add(registo80.GetString(0))


        End While


        conecta80.Close()
        Return lista_de_nomes80
    End Function

    ''' <summary>
    ''' Builds a Pacote for every row of one factory, including the emptied ones. Each row leads to
    ''' one Fabrica.BUSCAR_NOME call.
    ''' </summary>
    Function LISTAR_LOTES_DESTA_FABRICA(ByVal Codigo_da_Fabrica50 As String) As List(Of Pacote)
        Dim factory As New Fabrica(String_de_conexao_local80)

        Dim conecta80 As New OleDb.OleDbConnection
        Dim comanda80 As New OleDb.OleDbCommand

        conecta80.ConnectionString = String_de_conexao_local80
        conecta80.Open()

        Dim nome_de_colunas80 As String = "CodigoPacote, CodigoFabrica, Designacao, Quantidade, DataAbertura, Estado, Observacao"
        Dim comandoSQL80 As String = "SELECT " & nome_de_colunas80 & " FROM tb18Pacotes where CodigoFabrica = ?"
        comanda80.CommandText = comandoSQL80
        comanda80.CommandType = CommandType.Text
        comanda80.Connection = conecta80
        comanda80.Parameters.AddWithValue("@CodigoFabrica", If(Codigo_da_Fabrica50, ""))
        Dim registo80 As OleDb.OleDbDataReader = comanda80.ExecuteReader

        Dim lista_de_lotes80 As New List(Of Pacote)
        Dim contasdor80 As Integer = 0

        While registo80.Read
            contasdor80 += 1
            Dim pacote80 As New Pacote(String_de_conexao_local80)

            pacote80.Codigo_Pacote = registo80.GetString(0)
            pacote80.Codigo_Fabrica = registo80.GetString(1)
            pacote80.Designacao = registo80.GetString(2)
            pacote80.Quantidade = registo80.GetInt32(3)
            pacote80.Data_Compra = registo80.GetDateTime(4)
            pacote80.Estado = registo80.GetString(5)
            pacote80.Observacao = registo80.GetString(6)
            ' The factory name is looked up for each row, although all the rows share
            ' Codigo_da_Fabrica50.
            pacote80.Nome_Fabrica = factory.BUSCAR_NOME(pacote80.Codigo_Fabrica)

            lista_de_lotes80.Add(pacote80)


        End While


        conecta80.Close()
        Return lista_de_lotes80
    End Function



End Class
