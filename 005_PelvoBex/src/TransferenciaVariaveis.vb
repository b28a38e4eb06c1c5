''' <summary>
''' Copies configuration and company data from one OLE DB database to another. The source connection
''' string is always the first argument and the destination the second. Each T-numbered method reads
''' every row of one table from the source and inserts it into the same-named table in the
''' destination, opening a fresh destination connection per row. TRANSFERIR_TUDO_INICIAL runs all
''' nine in a fixed order and combines their Boolean results. T2 also stamps the destination's
''' JALNEVAN_Versao string variable through ALTERAR_VESAO_DO_PROGRAMA once its rows are in place.
''' Nothing clears the destination tables first, so copied rows are added to whatever they already
''' hold.
''' </summary>
Public Class TransferenciaVARIAVEIS
    Public Property NomeDaTabela As String
    Public Property NumeroOrdem As String

    ''' <summary>
    ''' Copies every row of tbConfVariveisInteiras from sTa50 into the same table at sTb50. It
    ''' returns True when the loop completes. An exception from the open, the read or any insert
    ''' propagates to the caller instead of producing False, and rows inserted before it stay in the
    ''' destination.
    ''' </summary>
    Public Shared Function T1_TRANSFERIR_VARIAVEIS_INTEIRAS(sTa50 As String, sTb50 As String) As Boolean
        Dim db As New System.Data.OleDb.OleDbConnection()
        Dim command As New System.Data.OleDb.OleDbCommand()

        db.ConnectionString = sTa50
        ' The source connection is opened before the Try, so a failure to open throws without
        ' reaching the Finally below.
        db.Open()
        Try
        '--Campos Da Tabela tbConfVariveisInteiras
        ' 1 Grupo 
        ' 2 Nome 
        ' 3 Valor 
        ' 4 DescricaoDoGrupo 
        '----------

        Dim SQL As String
        ' The order of these names fixes the reader indices used in the loop: Grupo is 0, Nome 1,
        ' Valor 2, DescricaoDoGrupo 3.
        Dim CAMPOS As String = "Grupo, Nome, Valor, DescricaoDoGrupo"
        ' An empty selection leaves the query with no WHERE clause, so every source row is copied.
        Dim Seleccao As String = ""
        SQL = "SELECT " & CAMPOS & " FROM tbConfVariveisInteiras" & Seleccao & ""

        command.CommandText = SQL
        command.CommandType = CommandType.Text
        command.Connection = db
        ' The source reader stays open on db for the whole loop while each insert runs over its
        ' own separate connection.
        Dim reader As System.Data.OleDb.OleDbDataReader = command.ExecuteReader

        ' II counts rows read and JJ counts rows whose insert returned; the result compares them.
        Dim II As Integer = 0
        Dim JJ As Integer = 0
        While reader.Read
            II += 1
            ' These assignments convert the column values implicitly, so a DBNull in any of the
            ' four columns throws an InvalidCastException and ends the method.
            Dim p1 As String = reader(0) '1 Grupo 
            Dim p2 As String = reader(1) '2 Nome 
            ' Valor must convert to Integer; a non-numeric or null value throws here before
            ' anything is written for this row.
            Dim p3 As Integer = reader(2) '3 Valor 
            Dim p4 As String = reader(3) '4 DescricaoDoGrupo 
            ' --------

            Dim dbB As New System.Data.OleDb.OleDbConnection()
            ' A new destination connection is created and opened for every source row, so copying
            ' 200 rows opens and closes 200 destination connections.
            Dim commandB As New System.Data.OleDb.OleDbCommand()
            dbB.ConnectionString = sTb50
            dbB.Open()
            Try
            Dim O_Campos As String = "Grupo, Nome, Valor, DescricaoDoGrupo"
            ' OLE DB commands bind ? placeholders by position, so the four values added below must
            ' stay in the same order as the column list.
            Dim O_Valores As String = "?, ?, ?, ?"
            Dim SQLB As String = "INSERT INTO tbConfVariveisInteiras (" & O_Campos & ") VALUES (" & O_Valores & ")"

            commandB.CommandText = SQLB
            commandB.CommandType = CommandType.Text
            commandB.Connection = dbB
            ' The parameter names are labels only; with OleDb the first added value fills the
            ' first ?, so p1 goes to Grupo, p2 to Nome, p3 to Valor and p4 to DescricaoDoGrupo.
            commandB.Parameters.AddWithValue("@p1", p1)
            commandB.Parameters.AddWithValue("@p2", p2)
            commandB.Parameters.AddWithValue("@p3", p3)
            commandB.Parameters.AddWithValue("@p4", p4)
            ' ExecuteReader runs the INSERT when it is called; the returned reader is not read
            ' because the statement produces no rows.
            Dim readerB As System.Data.OleDb.OleDbDataReader = commandB.ExecuteReader
            dbB.Close()
            Finally
                ' Closing again in Finally also covers an insert that throws; Close on an already
                ' closed OleDbConnection does nothing.
                dbB.Close()
            End Try
            ' Reached only when the insert did not throw, so after a normal loop JJ always equals
            ' II.
            JJ += 1
        End While
        db.Close()

        ' With 12 source rows both counters end at 12 and the method returns True; an empty source
        ' table gives 0 = 0, also True.
        T1_TRANSFERIR_VARIAVEIS_INTEIRAS = (II = JJ)
        Finally
            ' Runs whether the loop finished or threw, so the source connection is released on
            ' both paths.
            db.Close()
        End Try
    End Function
    ''' <summary>
    ''' Copies every row of tbConfVariaveisstring from sTa50 to sTb50, then sets the destination's
    ''' JALNEVAN_Versao value. There is no Try here, so an exception during the copy leaves the
    ''' source connection to be cleaned up by the runtime, and the version stamp is skipped.
    ''' </summary>
    Public Shared Function T2_TRANSFERIR_VARIAVEIS_STRING(sTa50 As String, sTb50 As String) As Boolean
        Dim db As New System.Data.OleDb.OleDbConnection()
        Dim command As New System.Data.OleDb.OleDbCommand()

        db.ConnectionString = sTa50
        db.Open()
        '--Campos Da Tabela tbConfVariaveisstring
        '--  1 Grupo
        '-- 2 Nome
        '-- 3 Valor
        ' 4 DescricaoDoGrupo
        '----------

        Dim SQL As String
        Dim CAMPOS As String = "Grupo, Nome, Valor, DescricaoDoGrupo"
        Dim Seleccao As String = ""
        ' The table name is tbConfVariaveisstring, spelled differently from the Variveis tables
        ' copied by T1, T5 and T6; the INSERT below must use the same spelling.
        SQL = "SELECT " & CAMPOS & " FROM tbConfVariaveisstring" & Seleccao & ""
        command.CommandText = SQL
        command.CommandType = CommandType.Text
        command.Connection = db
        Dim reader As System.Data.OleDb.OleDbDataReader = command.ExecuteReader

        Dim II As Integer = 0
        Dim JJ As Integer = 0
        While reader.Read
            II += 1
            Dim p1 As String = reader(0) 'GrupoX
            Dim p2 As String = reader(1) 'nome
            ' Valor is read as text here; a null Valor still throws on conversion.
            Dim p3 As String = reader(2) 'valor
            Dim p4 As String = reader(3)
            ' --------

            Dim dbB As New System.Data.OleDb.OleDbConnection()
            Dim commandB As New System.Data.OleDb.OleDbCommand()
            dbB.ConnectionString = sTb50
            dbB.Open()
            Dim O_Campos As String = "Grupo, Nome, Valor, DescricaoDoGrupo"
            Dim O_Valores As String = "?, ?, ?, ?"
            Dim SQLB As String = "INSERT INTO tbConfVariaveisstring (" & O_Campos & ") VALUES (" & O_Valores & ")"

            commandB.CommandText = SQLB
            commandB.CommandType = CommandType.Text
            commandB.Connection = dbB
            commandB.Parameters.AddWithValue("@p1", p1)
            commandB.Parameters.AddWithValue("@p2", p2)
            commandB.Parameters.AddWithValue("@p3", p3)
            commandB.Parameters.AddWithValue("@p4", p4)
            Dim readerB As System.Data.OleDb.OleDbDataReader = commandB.ExecuteReader
            dbB.Close()
            JJ += 1
        End While
        db.Close()

        '--Actualizar a versão do programa
        Dim OHOK12 As Boolean = ALTERAR_VESAO_DO_PROGRAMA(sTb50)
        ' The version update has to follow the copy loop: it updates the JALNEVAN_Versao row, so
        ' that row must already be in the destination, and the loop above inserts it when the
        ' source has it. A failed stamp only shows a message and does not change this method's
        ' result.
        If OHOK12 = False Then
            ' The message only informs the user; execution continues and the method still returns
            ' the II = JJ comparison.
            MessageBox.Show("nÃO FOI POSSÍVEL ACTUALIZAR A VARIÁVEL DA vERSÃO")
        End If
        '--
        T2_TRANSFERIR_VARIAVEIS_STRING = (II = JJ)
    End Function
    ''' <summary>
    ''' Copies every row of tbConfVariaveisStringRich from sTa50 to sTb50 with the same four columns
    ''' as the string variables. Valor is carried as a String, so long memo text passes through a
    ''' single parameter unchanged.
    ''' </summary>
    Public Shared Function T3_TRANSFERIR_VARIAVEIS_MEMORANDO(sTa50 As String, sTb50 As String) As Boolean
        Dim db As New System.Data.OleDb.OleDbConnection()
        Dim command As New System.Data.OleDb.OleDbCommand()

        db.ConnectionString = sTa50
        db.Open()
        '--Campos Da Tabela tbConfVariaveisStringRich
        ' 1 Grupo
        ' 2 Nome
        ' 3 Valor
        ' 4 DescricaoDoGrupo
        '----------

        Dim SQL As String
        Dim CAMPOS As String = "Grupo, Nome, Valor, DescricaoDoGrupo"
        Dim Seleccao As String = ""
        ' The WHERE-free query copies all rows; the same table name is used for the INSERT on the
        ' destination.
        SQL = "SELECT " & CAMPOS & " FROM tbConfVariaveisStringRich" & Seleccao & ""

        command.CommandText = SQL
        command.CommandType = CommandType.Text
        command.Connection = db
        Dim reader As System.Data.OleDb.OleDbDataReader = command.ExecuteReader

        Dim II As Integer = 0
        Dim JJ As Integer = 0
        While reader.Read
            II += 1
            Dim p1 As String = reader(0) 'GrupoX
            Dim p2 As String = reader(1) 'nome
            Dim p3 As String = reader(2) 'valor
            Dim p4 As String = reader(3)
            ' --------

            Dim dbB As New System.Data.OleDb.OleDbConnection()
            Dim commandB As New System.Data.OleDb.OleDbCommand()
            dbB.ConnectionString = sTb50
            dbB.Open()
            Dim O_Campos As String = "Grupo, Nome, Valor, DescricaoDoGrupo"
            Dim O_Valores As String = "?, ?, ?, ?"
            Dim SQLB As String = "INSERT INTO tbConfVariaveisStringRich (" & O_Campos & ") VALUES (" & O_Valores & ")"

            commandB.CommandText = SQLB
            commandB.CommandType = CommandType.Text
            commandB.Connection = dbB
            commandB.Parameters.AddWithValue("@p1", p1)
            commandB.Parameters.AddWithValue("@p2", p2)
            commandB.Parameters.AddWithValue("@p3", p3)
            commandB.Parameters.AddWithValue("@p4", p4)
            Dim readerB As System.Data.OleDb.OleDbDataReader = commandB.ExecuteReader
            dbB.Close()
            JJ += 1
        End While
        db.Close()

        T3_TRANSFERIR_VARIAVEIS_MEMORANDO = (II = JJ)
    End Function
    ''' <summary>
    ''' Copies tb00PreferenciasGerais from sTa50 to sTb50 with a Double Valor. The source and
    ''' destination name the third column differently, so this method maps columns instead of
    ''' repeating one list.
    ''' </summary>
    Public Shared Function T4_TRANSFERIR_VARIAVEIS_DOUBLE(sTa50 As String, sTb50 As String) As Boolean
        Dim db As New System.Data.OleDb.OleDbConnection()
        Dim command As New System.Data.OleDb.OleDbCommand()

        db.ConnectionString = sTa50
        db.Open()
        Try
        '--Campos Da Tabela tb00PreferenciasGerais
        ' 1 ----------
        '----------

        Dim SQL As String
        ' The source is read through the column Observacao, but the INSERT writes to Obs; both
        ' names must exist in their respective databases or the statement fails.
        Dim CAMPOS As String = "Nome, Valor, Observacao"
        Dim Seleccao As String = ""
        SQL = "SELECT " & CAMPOS & " FROM tb00PreferenciasGerais" & Seleccao & ""

        command.CommandText = SQL
        command.CommandType = CommandType.Text
        command.Connection = db
        Dim reader As System.Data.OleDb.OleDbDataReader = command.ExecuteReader

        Dim II As Integer = 0
        Dim JJ As Integer = 0
        While reader.Read
            II += 1
            Dim p1 As String = reader(0) 'Nome 
            ' Valor is converted to Double; text that does not parse as a number, or a null,
            ' throws here.
            Dim p2 As Double = reader(1) 'Valor 
            Dim p3 As String = reader(2) 'Observacao 
            ' --------

            Dim dbB As New System.Data.OleDb.OleDbConnection()
            Dim commandB As New System.Data.OleDb.OleDbCommand()
            dbB.ConnectionString = sTb50
            dbB.Open()
            ' 1 Nome 
            ' 2 Valor 
            ' 3 Obs 
            Dim O_Campos As String = "Nome, Valor, Obs"
            Dim O_Valores As String = "?, ?, ?"
            ' Positional binding maps Nome to the first ?, the Double to the second and the
            ' Observacao text to the Obs column in the third.
            Dim SQLB As String = "INSERT INTO tb00PreferenciasGerais (" & O_Campos & ") VALUES (" & O_Valores & ")"

            commandB.CommandText = SQLB
            commandB.CommandType = CommandType.Text
            commandB.Connection = dbB
            commandB.Parameters.AddWithValue("@p1", p1)
            commandB.Parameters.AddWithValue("@p2", p2)
            commandB.Parameters.AddWithValue("@p3", p3)
            Dim readerB As System.Data.OleDb.OleDbDataReader = commandB.ExecuteReader
            dbB.Close()
            JJ += 1
        End While
        db.Close()

        T4_TRANSFERIR_VARIAVEIS_DOUBLE = (II = JJ)
        Finally
            db.Close()
        End Try
    End Function
    ''' <summary>
    ''' Copies tbConfVariveisBoleanas from sTa50 to sTb50 with a Boolean Valor. It changes one row
    ''' on the way.
    ''' </summary>
    Public Shared Function T5_TRANSFERIR_VARIAVEIS_BOOLEANAS(sTa50 As String, sTb50 As String) As Boolean
        Dim db As New System.Data.OleDb.OleDbConnection()
        Dim command As New System.Data.OleDb.OleDbCommand()

        db.ConnectionString = sTa50
        db.Open()
        '--Campos Da Tabela tbConfVariveisBoleanas
        ' 1 Grupo 
        ' 2 Nome 
        ' 3 Valor 
        ' 4 DescricaoDoGrupo 
        '----------

        Dim SQL As String
        Dim CAMPOS As String = "Grupo, Nome, Valor, DescricaoDoGrupo"
        Dim Seleccao As String = ""
        SQL = "SELECT " & CAMPOS & " FROM tbConfVariveisBoleanas" & Seleccao & ""

        command.CommandText = SQL
        command.CommandType = CommandType.Text
        command.Connection = db
        Dim reader As System.Data.OleDb.OleDbDataReader = command.ExecuteReader

        Dim II As Integer = 0
        Dim JJ As Integer = 0
        While reader.Read
            II += 1
            Dim p1 As String = reader(0) 'GrupoX
            Dim p2 As String = reader(1) 'nome
            Dim p3 As Boolean = reader(2) 'valor
            ' On the line after this one, the row whose Nome is exactly
            ' GERAL_EmpresaJaFoiConfigurada has its Valor forced to False before insertion. The
            ' destination therefore starts with that flag cleared whatever the source held, and
            ' every other row keeps its value. The string comparison is exact, so a differently
            ' cased name is copied unchanged.
            Dim p4 As String = reader(3)
            ' --------
            If p2 = "GERAL_EmpresaJaFoiConfigurada" Then p3 = False
            Dim dbB As New System.Data.OleDb.OleDbConnection()
            Dim commandB As New System.Data.OleDb.OleDbCommand()
            dbB.ConnectionString = sTb50
            dbB.Open()
            Dim O_Campos As String = "Grupo, Nome, Valor, DescricaoDoGrupo"
            Dim O_Valores As String = "?, ?, ?, ?"
            Dim SQLB As String = "INSERT INTO tbConfVariveisBoleanas (" & O_Campos & ") VALUES (" & O_Valores & ")"

            commandB.CommandText = SQLB
            commandB.CommandType = CommandType.Text
            commandB.Connection = dbB
            commandB.Parameters.AddWithValue("@p1", p1)
            commandB.Parameters.AddWithValue("@p2", p2)
            commandB.Parameters.AddWithValue("@p3", p3)
            commandB.Parameters.AddWithValue("@p4", p4)
            Dim readerB As System.Data.OleDb.OleDbDataReader = commandB.ExecuteReader
            dbB.Close()
            JJ += 1
        End While
        db.Close()

        T5_TRANSFERIR_VARIAVEIS_BOOLEANAS = (II = JJ)
    End Function
    ''' <summary>
    ''' Copies tbConfVariveisDatas from sTa50 to sTb50 with a Date Valor. The value is passed as a
    ''' Date parameter, so it is not reformatted as text on the way.
    ''' </summary>
    Public Shared Function T6_TRANSFERIR_VARIAVEIS_DATAS(sTa50 As String, sTb50 As String) As Boolean
        Dim db As New System.Data.OleDb.OleDbConnection()
        Dim command As New System.Data.OleDb.OleDbCommand()

        db.ConnectionString = sTa50
        db.Open()
        '--Campos Da Tabela tbConfVariveisDatas
        ' 1 Grupo 
        ' 2 Nome 
        ' 3 Valor 
        ' 4 DescricaoDoGrupo 
        '----------

        Dim SQL As String
        Dim CAMPOS As String = "Grupo, Nome, Valor, DescricaoDoGrupo"
        Dim Seleccao As String = ""
        SQL = "SELECT " & CAMPOS & " FROM tbConfVariveisDatas" & Seleccao & ""

        command.CommandText = SQL
        command.CommandType = CommandType.Text
        command.Connection = db
        Dim reader As System.Data.OleDb.OleDbDataReader = command.ExecuteReader

        Dim II As Integer = 0
        Dim JJ As Integer = 0
        While reader.Read
            II += 1
            Dim p1 As String = reader(0) 'GrupoX
            Dim p2 As String = reader(1) 'nome
            ' Valor must convert to Date; a null or non-date value throws before the row is
            ' inserted.
            Dim p3 As Date = reader(2) 'valor
            Dim p4 As String = reader(3)
            ' --------

            Dim dbB As New System.Data.OleDb.OleDbConnection()
            Dim commandB As New System.Data.OleDb.OleDbCommand()
            dbB.ConnectionString = sTb50
            dbB.Open()
            Dim O_Campos As String = "Grupo, Nome, Valor, DescricaoDoGrupo"
            Dim O_Valores As String = "?, ?, ?, ?"
            Dim SQLB As String = "INSERT INTO tbConfVariveisDatas (" & O_Campos & ") VALUES (" & O_Valores & ")"

            commandB.CommandText = SQLB
            commandB.CommandType = CommandType.Text
            commandB.Connection = dbB
            commandB.Parameters.AddWithValue("@p1", p1)
            commandB.Parameters.AddWithValue("@p2", p2)
            commandB.Parameters.AddWithValue("@p3", p3)
            commandB.Parameters.AddWithValue("@p4", p4)
            Dim readerB As System.Data.OleDb.OleDbDataReader = commandB.ExecuteReader
            dbB.Close()
            JJ += 1
        End While
        db.Close()

        T6_TRANSFERIR_VARIAVEIS_DATAS = (II = JJ)
    End Function
    ''' <summary>
    ''' Copies the rows of Preferencias, the invoice display settings, from sTa50 to sTb50,
    ''' converting nine columns to String, Integer and Boolean as they are read. If the source holds
    ''' more than one row, each is inserted in turn.
    ''' </summary>
    Public Shared Function T7_TRANSFERIR_DADOS_DA_EMPRESA(sTa50 As String, sTb50 As String) As Boolean
        Dim db As New System.Data.OleDb.OleDbConnection()
        Dim command As New System.Data.OleDb.OleDbCommand()

        db.ConnectionString = sTa50
        db.Open()
        '--Campos Da Tabela Preferencias
        ' 1 TamanhoDaFactura 
        ' 2 ModeloDaFactura 
        ' 3 NumeroDeCopias 
        ' 4 PrevisualizarPrimeiro
        ' 5 MostrarValorPorExtenso 
        ' 6 MostrarValorEmDolar
        ' 7 TempoDeAlertaDeVencimento
        ' 8 UsarLimiteMaximoNosProdutos 
        ' 9 TextoDaNotaDeGarrantia
        '----------
        Dim CAMPOS_ As String = "TamanhoDaFactura, ModeloDaFactura, NumeroDeCopias, PrevisualizarPrimeiro,"
        Dim CAMPOS__ As String = "MostrarValorPorExtenso, MostrarValorEmDolar, TempoDeAlertaDeVencimento,"
        Dim CAMPOS___ As String = "UsarLimiteMaximoNosProdutos, TextoDaNotaDeGarrantia"

        ' The three fragments already end in commas, so plain concatenation gives a valid
        ' nine-column list: TamanhoDaFactura through TextoDaNotaDeGarrantia at reader indices 0 to
        ' 8.
        Dim CAMPOS As String = CAMPOS_ & CAMPOS__ & CAMPOS___
        Dim Seleccao As String = ""
        Dim SQL As String = "SELECT " & CAMPOS & " FROM Preferencias" & Seleccao & ""

        command.CommandText = SQL
        command.CommandType = CommandType.Text
        command.Connection = db
        Dim reader As System.Data.OleDb.OleDbDataReader = command.ExecuteReader

        Dim II As Integer = 0
        Dim JJ As Integer = 0
        While reader.Read
            II += 1
            Dim v1 As String = reader(0) 'TamanhoDaFactura 
            Dim v2 As String = reader(1) 'ModeloDaFactura 
            ' NumeroDeCopias and TempoDeAlertaDeVencimento must convert to Integer, and the four
            ' flags must convert to Boolean; a null in any column throws.
            Dim v3 As Integer = reader(2) 'NumeroDeCopias 
            Dim v4 As Boolean = reader(3) 'PrevisualizarPrimeiro
            Dim v5 As Boolean = reader(4) 'MostrarValorPorExtenso 
            Dim v6 As Boolean = reader(5) 'MostrarValorEmDolar
            Dim v7 As Integer = reader(6) 'TempoDeAlertaDeVencimento
            Dim v8 As Boolean = reader(7) 'UsarLimiteMaximoNosProdutos 
            Dim v9 As String = reader(8) 'TextoDaNotaDeGarrantia
            ' --------

            Dim dbB As New System.Data.OleDb.OleDbConnection()
            Dim commandB As New System.Data.OleDb.OleDbCommand()
            dbB.ConnectionString = sTb50
            dbB.Open()

            Dim CAMPOSb_ As String = "TamanhoDaFactura, ModeloDaFactura, NumeroDeCopias, PrevisualizarPrimeiro,"
            Dim CAMPOSb__ As String = "MostrarValorPorExtenso, MostrarValorEmDolar, TempoDeAlertaDeVencimento,"
            Dim CAMPOSb___ As String = "UsarLimiteMaximoNosProdutos, TextoDaNotaDeGarrantia"

            Dim CAMPOSb As String = CAMPOSb_ & CAMPOSb__ & CAMPOSb___

            ' The fragments hold 4, 3 and 2 placeholders, 9 in total, matching the nine columns
            ' and the nine values added below.
            Dim VALcomercials_ As String = "?, ?, ?, ?, "
            Dim VALcomercials__ As String = "?, ?, ?,"
            Dim VALcomercials___ As String = "?, ?"
            Dim VALcomercials As String = VALcomercials_ & VALcomercials__ & VALcomercials___
            Dim Insere As String = "INSERT INTO Preferencias (" & CAMPOSb & ") VALUES (" & VALcomercials & ")"

            commandB.CommandText = Insere
            commandB.CommandType = CommandType.Text
            commandB.Connection = dbB
            ' Values are added v1 to v9 in the same order as the column list, which is what
            ' positional OleDb binding relies on.
            commandB.Parameters.AddWithValue("@v1", v1)
            commandB.Parameters.AddWithValue("@v2", v2)
            commandB.Parameters.AddWithValue("@v3", v3)
            commandB.Parameters.AddWithValue("@v4", v4)
            commandB.Parameters.AddWithValue("@v5", v5)
            commandB.Parameters.AddWithValue("@v6", v6)
            commandB.Parameters.AddWithValue("@v7", v7)
            commandB.Parameters.AddWithValue("@v8", v8)
            commandB.Parameters.AddWithValue("@v9", v9)
            Dim readerB As System.Data.OleDb.OleDbDataReader = commandB.ExecuteReader
            dbB.Close()
            JJ += 1
        End While
        db.Close()

        T7_TRANSFERIR_DADOS_DA_EMPRESA = (II = JJ)
    End Function
    ''' <summary>
    ''' Copies tb00ParametrosEmpresa, the company's identification and contact record, from sTa50 to
    ''' sTb50. It reads 18 columns and writes the same 18 in the same order. The source connection
    ''' is released in Finally.
    ''' </summary>
    Public Shared Function T8_PARAMETROS_DA_EMPRESA_DA_EMPRESA(sTa50 As String, sTb50 As String) As Boolean
        Dim db As New System.Data.OleDb.OleDbConnection()
        Dim command As New System.Data.OleDb.OleDbCommand()

        db.ConnectionString = sTa50
        db.Open()
        Try
        '--Campos Da Tabela tb00ParametrosEmpresa
        ' 1 Designacao 
        ' 2 Contribuinte 
        ' 3 Sede 
        ' 4 Tipo 
        '----------
        Dim CAMPOS_ As String = "Designacao, Contribuinte, Sede, Tipo,Tamanho, Gerente, Endereco, Email,"
        Dim CAMPOS__ As String = "Site, Telefone1, Telefone2, CapitalSocial, Provincia, LogotipoExclido, Actividade, ComentarioRodapeDaFactura,"
        Dim CAMPOS___ As String = "EnderecoDoFacebook, NumeroINSS"
        ' The source list concatenates to 18 columns; reader indices 0 to 17 in the loop follow
        ' this order, with LogotipoExclido at index 13.
        Dim CAMPOS As String = CAMPOS_ & CAMPOS__ & CAMPOS___
        Dim Seleccao As String = ""
        Dim SQL As String = "SELECT " & CAMPOS & " FROM tb00ParametrosEmpresa" & Seleccao & ""

        command.CommandText = SQL
        command.CommandType = CommandType.Text
        command.Connection = db
        Dim reader As System.Data.OleDb.OleDbDataReader = command.ExecuteReader

        Dim II As Integer = 0
        Dim JJ As Integer = 0
        While reader.Read
            II += 1
            Dim v1 As String = reader(0) 'Designacao 
            Dim v2 As String = reader(1) 'Contribuinte 
            Dim v3 As String = reader(2) 'Sede 
            Dim v4 As String = reader(3) 'Tipo 
            Dim v5 As String = reader(4) 'Tamanho 
            Dim v6 As String = reader(5) 'Gerente 
            Dim v7 As String = reader(6) 'Endereco 
            Dim v8 As String = reader(7) 'Email 
            Dim v9 As String = reader(8) 'Site 
            Dim v10 As String = reader(9) 'Telefone1 
            Dim v11 As String = reader(10) 'Telefone2 
            Dim v12 As String = reader(11) 'CapitalSocial 
            Dim v13 As String = reader(12) 'Provincia 
            ' LogotipoExclido is the only non-text column and must convert to Boolean; every other
            ' column here is read as String, so a null anywhere still throws.
            Dim v14 As Boolean = reader(13) 'LogotipoExclido
            Dim v15 As String = reader(14) 'Actividade 
            Dim v16 As String = reader(15) 'ComentarioRodapeDaFactura 
            Dim v17 As String = reader(16) 'EnderecoDoFacebook 
            Dim v18 As String = reader(17) 'NumeroINSS 
            ' --------

            Dim dbB As New System.Data.OleDb.OleDbConnection()
            Dim commandB As New System.Data.OleDb.OleDbCommand()
            dbB.ConnectionString = sTb50
            dbB.Open()

            Dim CAMPOSb_ As String = "Designacao, Contribuinte, Sede, Tipo,"
            Dim CAMPOSb__ As String = "Tamanho, Gerente, Endereco, Email,"
            Dim CAMPOSb___ As String = "Site, Telefone1, Telefone2, CapitalSocial,"
            Dim CAMPOSb____ As String = "Provincia, LogotipoExclido, Actividade, ComentarioRodapeDaFactura,"
            Dim CAMPOSb_____ As String = "EnderecoDoFacebook, NumeroINSS"
            ' The destination list names the same 18 columns in the same order as the source list,
            ' only split into different fragments.
            Dim CAMPOSb As String = CAMPOSb_ & CAMPOSb__ & CAMPOSb___ & CAMPOSb____ & CAMPOSb_____
            Dim VALcomercials_ As String = "?, ?, ?, ?, "
            Dim VALcomercials__ As String = "?, ?, ?, ?,"
            Dim VALcomercials___ As String = "?, ?, ?, ?,"
            Dim VALcomercials____ As String = "?, ?, ?, ?,"
            Dim VALcomercials_____ As String = "?, ?"

            ' The five fragments hold 4, 4, 4, 4 and 2 placeholders, 18 in total, one per column.
            Dim VALcomercials As String = VALcomercials_ & VALcomercials__ & VALcomercials___ & VALcomercials____ & VALcomercials_____
            Dim Insere As String = "INSERT INTO tb00ParametrosEmpresa (" & CAMPOSb & ") VALUES (" & VALcomercials & ")"

            commandB.CommandText = Insere
            commandB.CommandType = CommandType.Text
            commandB.Connection = dbB
            ' v1 to v18 are added in column order; inserting a new column means adding it to both
            ' lists, one more ?, and one more parameter at the matching position.
            commandB.Parameters.AddWithValue("@v1", v1)
            commandB.Parameters.AddWithValue("@v2", v2)
            commandB.Parameters.AddWithValue("@v3", v3)
            commandB.Parameters.AddWithValue("@v4", v4)
            commandB.Parameters.AddWithValue("@v5", v5)
            commandB.Parameters.AddWithValue("@v6", v6)
            commandB.Parameters.AddWithValue("@v7", v7)
            commandB.Parameters.AddWithValue("@v8", v8)
            commandB.Parameters.AddWithValue("@v9", v9)
            commandB.Parameters.AddWithValue("@v10", v10)
            commandB.Parameters.AddWithValue("@v11", v11)
            commandB.Parameters.AddWithValue("@v12", v12)
            commandB.Parameters.AddWithValue("@v13", v13)
            commandB.Parameters.AddWithValue("@v14", v14)
            commandB.Parameters.AddWithValue("@v15", v15)
            commandB.Parameters.AddWithValue("@v16", v16)
            commandB.Parameters.AddWithValue("@v17", v17)
            commandB.Parameters.AddWithValue("@v18", v18)

            Dim readerB As System.Data.OleDb.OleDbDataReader = commandB.ExecuteReader
            dbB.Close()
            JJ += 1
        End While
        db.Close()

        T8_PARAMETROS_DA_EMPRESA_DA_EMPRESA = (II = JJ)
        Finally
            db.Close()
        End Try
    End Function
    ''' <summary>
    ''' Copies tbConfVariaveisAssinantes from sTa50 to sTb50, seven text columns per row.
    ''' NumeroOrdem is carried as text like the others, whatever its type in the database.
    ''' </summary>
    Public Shared Function T9_TRANSFERIR_VARIAVEIS_DE_ASSINANTES(sTa50 As String, sTb50 As String) As Boolean
        Dim db As New System.Data.OleDb.OleDbConnection()
        Dim command As New System.Data.OleDb.OleDbCommand()

        db.ConnectionString = sTa50
        db.Open()
        '--Campos Da Tabela tbConfVariaveisAssinantes
        '1 NumeroOrdem
        '2 CodigoAssinante 
        '3 Designacao 
        '4 TituloDoAssinante 
        '5 TituloHonorifico 
        '6 NomeDoAssinante
        '7 Genero
        '----------
        Dim CAMPOS_ As String = "NumeroOrdem, CodigoAssinante, Designacao, TituloDoAssinante, TituloHonorifico,"
        Dim CAMPOS__ As String = "NomeDoAssinante, Genero"
        Dim CAMPOS As String = CAMPOS_ & CAMPOS__
        Dim Seleccao As String = ""

        Dim SQL As String = "SELECT " & CAMPOS & " FROM tbConfVariaveisAssinantes" & Seleccao & ""
        command.CommandText = SQL
        command.CommandType = CommandType.Text
        command.Connection = db
        Dim reader As System.Data.OleDb.OleDbDataReader = command.ExecuteReader

        Dim II As Integer = 0
        Dim JJ As Integer = 0
        While reader.Read
            II += 1
            ' All seven values are converted to String, so a null in any column throws and stops
            ' the copy at this row.
            Dim p1 As String = reader(0) 'NumeroOrdem
            Dim p2 As String = reader(1) 'CodigoAssinante 
            Dim p3 As String = reader(2) 'Designacao 
            Dim p4 As String = reader(3) 'TituloDoAssinante 
            Dim p5 As String = reader(4) 'TituloHonorifico
            Dim p6 As String = reader(5) 'NomeDoAssinante
            Dim p7 As String = reader(6) 'Genero
            ' --------

            Dim dbB As New System.Data.OleDb.OleDbConnection()
            Dim commandB As New System.Data.OleDb.OleDbCommand()
            dbB.ConnectionString = sTb50
            dbB.Open()

            Dim CAMPOSb As String = "NumeroOrdem, CodigoAssinante, Designacao, TituloDoAssinante, TituloHonorifico, NomeDoAssinante, Genero"
            ' Seven placeholders for seven columns; the doubled space is ignored by the SQL
            ' parser.
            Dim VALcomer As String = "?, ?, ?, ?, ?,  ?, ?"
            Dim Insere As String = "INSERT INTO tbConfVariaveisAssinantes (" & CAMPOSb & ") VALUES (" & VALcomer & ")"
            commandB.CommandText = Insere
            commandB.CommandType = CommandType.Text
            commandB.Connection = dbB
            commandB.Parameters.AddWithValue("@p1", p1)
            commandB.Parameters.AddWithValue("@p2", p2)
            commandB.Parameters.AddWithValue("@p3", p3)
            commandB.Parameters.AddWithValue("@p4", p4)
            commandB.Parameters.AddWithValue("@p5", p5)
            commandB.Parameters.AddWithValue("@p6", p6)
            commandB.Parameters.AddWithValue("@p7", p7)

            Dim readerB As System.Data.OleDb.OleDbDataReader = commandB.ExecuteReader
            dbB.Close()
            JJ += 1
        End While
        db.Close()

        T9_TRANSFERIR_VARIAVEIS_DE_ASSINANTES = (II = JJ)
    End Function
    ''' <summary>
    ''' Sets Valor of the JALNEVAN_Versao row in tbConfVariaveisstring to the running program's
    ''' version text. T2 passes the destination connection string here. If no such row exists
    ''' nothing changes and the result is still True; it returns True whenever no exception occurs.
    ''' </summary>
    Public Shared Function ALTERAR_VESAO_DO_PROGRAMA(sTa50 As String) As Boolean

        '--  1 Grupo
        '-- 2 Nome
        '-- 3 Valor
        ' 4 DescricaoDoGrupo
        '----------
        Dim VERSAO As String = Lanrobex.programador.VersaoDoAplicativoTEXTO

        '-  Actualizar a nova Versao
        Dim SQL As String 'TABELA A USAR
        Dim dbB As New System.Data.OleDb.OleDbConnection()
        Dim commandB As New System.Data.OleDb.OleDbCommand()
        dbB.ConnectionString = sTa50
        dbB.Open()
        Try
        ' The row is matched only by Nome, with the name written as a literal, so every row with
        ' that Nome is updated whatever its Grupo. Only the version text is passed as a parameter.
        SQL = "UPDATE tbConfVariaveisstring SET Valor = ? WHERE Nome = 'JALNEVAN_Versao'"
        commandB.CommandText = SQL
        commandB.CommandType = CommandType.Text
        commandB.Connection = dbB
        commandB.Parameters.AddWithValue("@Valor", VERSAO)
        ' ExecuteReader runs the UPDATE; zero matched rows is not an error and the method still
        ' reaches Return True.
        Dim readerB As System.Data.OleDb.OleDbDataReader = commandB.ExecuteReader
        dbB.Close()
        Finally
            dbB.Close()
        End Try
        Return True
        '--

    End Function
    ''' <summary>
    ''' Runs the nine table copies from St_Origem50 to St_Destino50 in a fixed order and returns
    ''' True only if each reported True. T2 runs second and stamps the version right after its
    ''' string rows are inserted. An exception in any step propagates and the later steps do not
    ''' run.
    ''' </summary>
    Public Shared Function TRANSFERIR_TUDO_INICIAL(St_Origem50 As String, St_Destino50 As String) As Boolean
        ' REALIZAR TRANSFERENCIAS
        Dim OK1 As Boolean = T1_TRANSFERIR_VARIAVEIS_INTEIRAS(St_Origem50, St_Destino50)
        Dim OK2 As Boolean = T2_TRANSFERIR_VARIAVEIS_STRING(St_Origem50, St_Destino50)
        Dim OK3 As Boolean = T3_TRANSFERIR_VARIAVEIS_MEMORANDO(St_Origem50, St_Destino50)
        Dim OK4 As Boolean = T4_TRANSFERIR_VARIAVEIS_DOUBLE(St_Origem50, St_Destino50)
        Dim OK5 As Boolean = T5_TRANSFERIR_VARIAVEIS_BOOLEANAS(St_Origem50, St_Destino50)
        Dim OK6 As Boolean = T6_TRANSFERIR_VARIAVEIS_DATAS(St_Origem50, St_Destino50)
        Dim OK7 As Boolean = T7_TRANSFERIR_DADOS_DA_EMPRESA(St_Origem50, St_Destino50)
        Dim OK8 As Boolean = T8_PARAMETROS_DA_EMPRESA_DA_EMPRESA(St_Origem50, St_Destino50)
        Dim OK9 As Boolean = T9_TRANSFERIR_VARIAVEIS_DE_ASSINANTES(St_Origem50, St_Destino50)
        ' Each transfer has already run on its own line, so every one executes regardless of
        ' earlier results; the And only combines the nine Booleans afterwards.
        Dim OkT As Boolean = OK1 _
            And OK2 _
            And OK3 _
            And OK4 _
            And OK5 _
            And OK6 _
            And OK7 _
            And OK8 _
            And OK9
        ' False here means at least one transfer returned False; because each returns its II = JJ
        ' comparison, a normal return from all nine gives True.
        Return OkT
    End Function
End Class
