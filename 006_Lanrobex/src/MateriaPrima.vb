''' <summary>
''' Reads and writes rows of the tb14MateriaPrima table through OleDb. Each public method opens its
''' own connection from the string given to the constructor, runs one parameterised command and
''' closes it again. Rows come back either as MateriaPrima instances or as single strings looked up
''' by code or by designation. For the instances, Categoria_Mat is filled by asking SubContaPAI for
''' the designation of the parent sub-account. Insert takes its number from
''' Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO and derives the code from it. Update and delete key on
''' CodigoMateriaPrima and report in a message box whether exactly one row changed.
''' </summary>
Public Class MateriaPrima
    ''' <summary>
    ''' Only LISTAR_MATERIAS_PRIMAS fills this, with the 1-based position of the row in its result
    ''' rather than the stored Numeracao column; BUSCAR_UM_TIPO_DE_MATERIA_PRIMA leaves it at 0.
    ''' </summary>
    Property Numeracao As Integer
    Property Codigo_Materia_Prima As String
    Property Designacao As String
    ''' <summary>
    ''' Not a column of tb14MateriaPrima: the read methods fill it from SubContaPAI using
    ''' Sub_Conta_pai_da_Categoria, and the insert does not store it.
    ''' </summary>
    Property Categoria_Mat As String
    Property Sub_Conta_pai_da_Categoria As String
    Property Observacao As String
    Property Sub_Conta_filha_para_registar As String
    ''' <summary>
    ''' Set once by the constructor and used by every method to open a fresh OleDbConnection; the
    ''' MateriaPrima and SubContaPAI instances built here receive the same value, so their lookups
    ''' go to the same database.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Public Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Inserts one row whose Numeracao is the number returned for tb14MateriaPrima and whose
    ''' CodigoMateriaPrima is "mp" followed by that number, e.g. 12 gives "mp12". A Nothing text
    ''' argument is stored as an empty string.
    ''' </summary>
    Public Sub ADICIONAR_TIPO_DE_MAT_PRI(Sub_Conta_da_Categoria_pgc50 As String, Designacao50 As String, Obs50 As String, Sub_Conta_neto_para_registo50 As String)

        Dim Maior_id As Integer
        ' The number is fetched in its own call before this method opens a connection, and the
        ' same value goes into both the Numeracao column and the derived code.
        Maior_id = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb14MateriaPrima", "Numeracao")

        'PASSO 2: Construir o id dinamicamente------------------------------------------------------------------------------------------------------------------
        Dim Novo_Id_Constituido As String = "mp" & Maior_id
        'PASSO 1: Criar Ligação---------------------------------------------------------------------------------------------------------------------------------------------------------------

        Dim ligacao_OleDbConnection As New OleDb.OleDbConnection
        Dim comando_OleDbCommand As New OleDb.OleDbCommand

        ligacao_OleDbConnection.ConnectionString = String_de_conexao_local80
        ligacao_OleDbConnection.Open()

        ' Six columns paired one-to-one with six ? placeholders; OleDb binds ? by position, not by
        ' the name passed to AddWithValue, so the AddWithValue calls below must keep this exact
        ' column order.
        Dim Campos As String = "Numeracao, CodigoMateriaPrima, SubContaPai, Designacao, Observacao, SubContaFilho"
        Dim Valor As String = "?, ?, ?, ?, ?, ?"
        Dim String_SQL As String = "INSERT INTO tb14MateriaPrima (" & Campos & ") VALUES (" & Valor & ")"
        comando_OleDbCommand.CommandText = String_SQL
        comando_OleDbCommand.CommandType = CommandType.Text
        comando_OleDbCommand.Connection = ligacao_OleDbConnection
        comando_OleDbCommand.Parameters.AddWithValue("?", Maior_id)
        comando_OleDbCommand.Parameters.AddWithValue("?", Novo_Id_Constituido)
        ' If(x, "") replaces a Nothing argument with an empty string before it is bound; the same
        ' pattern guards every text parameter in this class.
        comando_OleDbCommand.Parameters.AddWithValue("?", If(Sub_Conta_da_Categoria_pgc50, ""))
        comando_OleDbCommand.Parameters.AddWithValue("?", If(Designacao50, ""))
        comando_OleDbCommand.Parameters.AddWithValue("?", If(Obs50, ""))
        comando_OleDbCommand.Parameters.AddWithValue("?", If(Sub_Conta_neto_para_registo50, ""))

        Dim DataReader_OleDbDataReader As OleDb.OleDbDataReader
        Try
            ' Runs the INSERT; the returned reader is never read. The success box appears only if
            ' execution did not raise.
            DataReader_OleDbDataReader = comando_OleDbCommand.ExecuteReader
            MessageBox.Show("Tipo de Matéria-prima adicionado com sucesso", "Inserção de dados", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            ' Finally closes the connection whether the insert succeeded or raised; an exception
            ' still propagates to the caller.
            ligacao_OleDbConnection.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Changes only Designacao and Observacao of the row whose CodigoMateriaPrima equals the given
    ''' code; codes, sub-accounts and Numeracao are left untouched.
    ''' </summary>
    Public Sub ACTUALIZAR_SO_DESIGNAÇÃO_E_OBSERVAÇÃO(Codigo_da_Matria_Prima50 As String, Designacao50 As String, Observacao50 As String)
        'PASSO 2
        Dim Campos_A_Actualizar As String = " Designacao = ?, Observacao = ?"
        Dim Condicao As String = "CodigoMateriaPrima = ?"
        Dim String_comando_SQL As String = "UPDATE tb14MateriaPrima SET " & Campos_A_Actualizar & " WHERE " & Condicao & ""
        'PASSO 3
        Dim ligacao_OleDbConnection01 As New OleDb.OleDbConnection
        Dim comando_OleDbCommand01 As New OleDb.OleDbCommand
        ligacao_OleDbConnection01.ConnectionString = String_de_conexao_local80
        ligacao_OleDbConnection01.Open()
        'PASSO 4
        comando_OleDbCommand01.CommandText = String_comando_SQL
        comando_OleDbCommand01.CommandType = CommandType.Text
        comando_OleDbCommand01.Connection = ligacao_OleDbConnection01
        ' Bound in SQL text order, the two SET values first and the WHERE code last, because OleDb
        ' matches ? by position.
        comando_OleDbCommand01.Parameters.AddWithValue("?", If(Designacao50, ""))
        comando_OleDbCommand01.Parameters.AddWithValue("?", If(Observacao50, ""))
        comando_OleDbCommand01.Parameters.AddWithValue("?", If(Codigo_da_Matria_Prima50, ""))
        'PASSO 5
        Dim DataReader_OleDbDataReader As OleDb.OleDbDataReader
        DataReader_OleDbDataReader = comando_OleDbCommand01.ExecuteReader
        ' RecordsAffected is the number of rows the UPDATE changed. Exactly 1 counts as success;
        ' 0, when no row has that code, and any count above 1, when the code repeats, both show
        ' the failure message.
        Dim Quantas_Linhas_Foram_Afectadas As Integer = DataReader_OleDbDataReader.RecordsAffected
        If (Quantas_Linhas_Foram_Afectadas = 1) Then
            MessageBox.Show("Tipo de matéria prima actualizado com sucesso!", "Edição da Designação e da Observação", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("Falha ao tentar Actualizar!")
        End If

        ligacao_OleDbConnection01.Close()
    End Sub

    ''' <summary>
    ''' Deletes the rows of tb14MateriaPrima whose CodigoMateriaPrima equals Codigo50 and reports
    ''' the outcome in a message box.
    ''' </summary>
    Public Sub EXCLUIR_IMOBILIZADO_VENDIDO(Codigo50 As String)

        Dim ligacao_OleDbConnection01 As New OleDb.OleDbConnection
        Dim comando_OleDbCommand01 As New OleDb.OleDbCommand
        ligacao_OleDbConnection01.ConnectionString = String_de_conexao_local80
        ligacao_OleDbConnection01.Open()

        Dim String_comando_SQL As String = "DELETE FROM tb14MateriaPrima WHERE CodigoMateriaPrima = ?"

        comando_OleDbCommand01.CommandText = String_comando_SQL
        comando_OleDbCommand01.CommandType = CommandType.Text
        comando_OleDbCommand01.Connection = ligacao_OleDbConnection01
        comando_OleDbCommand01.Parameters.AddWithValue("?", If(Codigo50, ""))

        Dim DataReader_OleDbDataReader As OleDb.OleDbDataReader
        DataReader_OleDbDataReader = comando_OleDbCommand01.ExecuteReader

        ' Same rule as the update: only a count of exactly 1 is reported as success, e.g. a code
        ' absent from the table deletes nothing, gives 0 and shows the failure text.
        Dim Quantas_Linhas_Foram_Afectadas As Integer = DataReader_OleDbDataReader.RecordsAffected
        If (Quantas_Linhas_Foram_Afectadas = 1) Then
            MessageBox.Show("O iten foi excluído com sucesso!", "Exclusão de itens", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("Falha ao tentar Excluír!")
        End If
        ligacao_OleDbConnection01.Close()

    End Sub

    ''' <summary>
    ''' Reads the row with the given code and returns it as a new MateriaPrima sharing this
    ''' connection string, with Numeracao left at 0 and Categoria_Mat filled from SubContaPAI.
    ''' </summary>
    Public Function BUSCAR_UM_TIPO_DE_MATERIA_PRIMA(Codigo_do_Materia50 As String) As Lanrobex.MateriaPrima
        'PASSO 2----------------
        Dim Campos As String = "CodigoMateriaPrima, SubContaPai, Designacao, Observacao, SubContaFilho"

        Dim Condicao As String = "CodigoMateriaPrima = ?"
        Dim String_SQL As String = "SELECT " & Campos & " FROM tb14MateriaPrima WHERE " & Condicao & ""
        'PASSO 3-------------------------------------------------------------------------------------------------------------------------------------------------------------
        Dim ligacao_OleDbConnection01 As New OleDb.OleDbConnection
        Dim comando_OleDbCommand01 As New OleDb.OleDbCommand
        ligacao_OleDbConnection01.ConnectionString = String_de_conexao_local80
        ligacao_OleDbConnection01.Open()
        'PASSO 4-------------------------------------------------------------------------------------------------------------------------------------------------------------

        comando_OleDbCommand01.CommandText = String_SQL
        comando_OleDbCommand01.CommandType = CommandType.Text
        comando_OleDbCommand01.Connection = ligacao_OleDbConnection01
        comando_OleDbCommand01.Parameters.AddWithValue("?", If(Codigo_do_Materia50, ""))

        Dim DataReader_OleDbDataReader As OleDb.OleDbDataReader
        DataReader_OleDbDataReader = comando_OleDbCommand01.ExecuteReader
        'PASSO 6-----------------------------------------------------
        Try
        ' With no matching row, Read returns False and the first GetString raises, so the caller
        ' gets an exception instead of Nothing; with several matches only the first row the
        ' provider returns is used.
        DataReader_OleDbDataReader.Read()
        Dim MatPrima_Object01 As New Lanrobex.MateriaPrima(String_de_conexao_local80)
        ' Ordinals follow the order of Campos: 0 code, 1 SubContaPai, 2 Designacao, 3 Observacao,
        ' 4 SubContaFilho. GetString raises on a database null, so each of these columns must hold
        ' text.
        MatPrima_Object01.Codigo_Materia_Prima = DataReader_OleDbDataReader.GetString(0)
        MatPrima_Object01.Sub_Conta_pai_da_Categoria = DataReader_OleDbDataReader.GetString(1)

        MatPrima_Object01.Designacao = DataReader_OleDbDataReader.GetString(2)
        MatPrima_Object01.Observacao = DataReader_OleDbDataReader.GetString(3)
        MatPrima_Object01.Sub_Conta_filha_para_registar = DataReader_OleDbDataReader.GetString(4)

        Dim SubContaPAI_object As New SubContaPAI(String_de_conexao_local80)
        ' The category lookup runs in a separate call while this connection is still open; the
        ' Finally closes it after the Return value has been produced.
        MatPrima_Object01.Categoria_Mat = SubContaPAI_object.BUSCAR_DESIGNACAO_DA_CONTA_POR_CONTA(MatPrima_Object01.Sub_Conta_pai_da_Categoria)
        Return MatPrima_Object01
        Finally
            ligacao_OleDbConnection01.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns the CodigoMateriaPrima of the first row whose Designacao equals the given name; a
    ''' name with no row makes GetString raise after Read returns False, and the Finally still
    ''' closes the connection.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DE_UMA_MAT_PRIMA_POR_NOME(designacao50 As String) As String
        'PASSO 3
        Dim ligacao_OleDbConnection01 As New OleDb.OleDbConnection
        Dim comando_OleDbCommand01 As New OleDb.OleDbCommand
        ligacao_OleDbConnection01.ConnectionString = String_de_conexao_local80
        ligacao_OleDbConnection01.Open()
        'PASSO 4
        Dim Condicao As String = "Designacao = ?"
        Dim String_SQL As String = "SELECT CodigoMateriaPrima FROM tb14MateriaPrima WHERE " & Condicao & ""

        comando_OleDbCommand01.CommandText = String_SQL
        comando_OleDbCommand01.CommandType = CommandType.Text
        comando_OleDbCommand01.Connection = ligacao_OleDbConnection01
        comando_OleDbCommand01.Parameters.AddWithValue("?", If(designacao50, ""))
        'PASSO 5
        Dim DataReader_OleDbDataReader As OleDb.OleDbDataReader
        DataReader_OleDbDataReader = comando_OleDbCommand01.ExecuteReader
        'PASSO 6
        Try
            DataReader_OleDbDataReader.Read()
            Dim Mat_Pri As String = DataReader_OleDbDataReader.GetString(0)

            Return Mat_Pri
        Finally
            ligacao_OleDbConnection01.Close()
        End Try
    End Function

    ''' <summary>
    ''' Same lookup by Designacao as BUSCAR_CODIGO_DE_UMA_MAT_PRIMA_POR_NOME but returns
    ''' SubContaFilho, the column the insert fills from Sub_Conta_neto_para_registo50.
    ''' </summary>
    Public Function BUSCAR_Sub_conta_DE_UMA_MAT_PRIMA_POR_NOME(designacao50 As String) As String
        'PASSO 3
        Dim ligacao_OleDbConnection01 As New OleDb.OleDbConnection
        Dim comando_OleDbCommand01 As New OleDb.OleDbCommand
        ligacao_OleDbConnection01.ConnectionString = String_de_conexao_local80
        ligacao_OleDbConnection01.Open()
        'PASSO 4
        Dim Condicao As String = "Designacao = ?"
        Dim String_SQL As String = "SELECT SubContaFilho FROM tb14MateriaPrima WHERE " & Condicao & ""

        comando_OleDbCommand01.CommandText = String_SQL
        comando_OleDbCommand01.CommandType = CommandType.Text
        comando_OleDbCommand01.Connection = ligacao_OleDbConnection01
        comando_OleDbCommand01.Parameters.AddWithValue("?", If(designacao50, ""))
        'PASSO 5
        Dim DataReader_OleDbDataReader As OleDb.OleDbDataReader
        DataReader_OleDbDataReader = comando_OleDbCommand01.ExecuteReader
        'PASSO 6
        Try
            DataReader_OleDbDataReader.Read()
            Dim Conta_De_uma_Mat_Pri As String = DataReader_OleDbDataReader.GetString(0)

            Return Conta_De_uma_Mat_Pri
        Finally
            ligacao_OleDbConnection01.Close()
        End Try
    End Function

    ''' <summary>
    ''' Reverse of BUSCAR_CODIGO_DE_UMA_MAT_PRIMA_POR_NOME: code in, Designacao out.
    ''' MateriaPrimaConsumidaNumPacote calls it to name each consumed material.
    ''' </summary>
    Public Function BUSCAR_NOME_DE_UMA_MAT_PRIMA_POR_CODIGO(Id_Mat_prima50 As String) As String
        'PASSO 3
        Dim ligacao_OleDbConnection01 As New OleDb.OleDbConnection
        Dim comando_OleDbCommand01 As New OleDb.OleDbCommand
        ligacao_OleDbConnection01.ConnectionString = String_de_conexao_local80
        ligacao_OleDbConnection01.Open()
        'PASSO 4
        Dim Condicao As String = "CodigoMateriaPrima = ?"
        Dim String_SQL As String = "SELECT Designacao FROM tb14MateriaPrima WHERE " & Condicao & ""

        comando_OleDbCommand01.CommandText = String_SQL
        comando_OleDbCommand01.CommandType = CommandType.Text
        comando_OleDbCommand01.Connection = ligacao_OleDbConnection01
        comando_OleDbCommand01.Parameters.AddWithValue("?", If(Id_Mat_prima50, ""))
        'PASSO 5
        Dim DataReader_OleDbDataReader As OleDb.OleDbDataReader
        DataReader_OleDbDataReader = comando_OleDbCommand01.ExecuteReader
        'PASSO 6
        Try
            DataReader_OleDbDataReader.Read()
            Dim Mat_Pri As String = DataReader_OleDbDataReader.GetString(0)

            Return Mat_Pri
        Finally
            ligacao_OleDbConnection01.Close()
        End Try
    End Function

    ''' <summary>
    ''' Builds one MateriaPrima per row of tb14MateriaPrima in whatever order the provider returns
    ''' them, since the SELECT has no ORDER BY; an empty table gives an empty list.
    ''' </summary>
    Public Function LISTAR_MATERIAS_PRIMAS() As List(Of MateriaPrima)
        'PASSO 1-------------------
        Dim campos As String = "CodigoMateriaPrima, SubContaPai, Designacao, Observacao, SubContaFilho"

        Dim String_SQL As String = "SELECT " & campos & " FROM tb14MateriaPrima"
        'PASSO 2
        Dim ligacao_OleDbConnection01 As New OleDb.OleDbConnection
        Dim comando_OleDbCommand01 As New OleDb.OleDbCommand
        ligacao_OleDbConnection01.ConnectionString = String_de_conexao_local80
        ligacao_OleDbConnection01.Open()
        'PASSO 3
        comando_OleDbCommand01.CommandText = String_SQL
        comando_OleDbCommand01.CommandType = CommandType.Text
        comando_OleDbCommand01.Connection = ligacao_OleDbConnection01
        'PASSO 4-------------------------------------------
        Dim DataReader_OleDbDataReader As OleDb.OleDbDataReader
        DataReader_OleDbDataReader = comando_OleDbCommand01.ExecuteReader
        'PASSO 6-----------------------------
        Dim Lista_Materias_Primas As New List(Of Lanrobex.MateriaPrima)
        Dim Numeracao As Integer = 0
        While DataReader_OleDbDataReader.Read()
            ' A display counter, not the stored column: the first row read gets 1 and the third
            ' gets 3, whatever numbers the table holds.
            Numeracao += 1
            Dim MatPrimaNovaLinha_Object01 As New MateriaPrima(String_de_conexao_local80)
            MatPrimaNovaLinha_Object01.Numeracao = Numeracao
            MatPrimaNovaLinha_Object01.Codigo_Materia_Prima = DataReader_OleDbDataReader.GetString(0)
            MatPrimaNovaLinha_Object01.Sub_Conta_pai_da_Categoria = DataReader_OleDbDataReader.GetString(1)
            MatPrimaNovaLinha_Object01.Designacao = DataReader_OleDbDataReader.GetString(2)
            MatPrimaNovaLinha_Object01.Observacao = DataReader_OleDbDataReader.GetString(3)
            MatPrimaNovaLinha_Object01.Sub_Conta_filha_para_registar = DataReader_OleDbDataReader.GetString(4)

            ' A SubContaPAI lookup runs for each row while this reader is still open, so a table
            ' of n rows costs n extra category queries.
            Dim SubContaPAI_object As New SubContaPAI(String_de_conexao_local80)
            MatPrimaNovaLinha_Object01.Categoria_Mat = SubContaPAI_object.BUSCAR_DESIGNACAO_DA_CONTA_POR_CONTA(MatPrimaNovaLinha_Object01.Sub_Conta_pai_da_Categoria)
            Lista_Materias_Primas.Add(MatPrimaNovaLinha_Object01)
        End While
        ligacao_OleDbConnection01.Close()
        Return Lista_Materias_Primas

    End Function

    ''' <summary>
    ''' Returns every Designacao in tb14MateriaPrima, duplicates included, in provider order; these
    ''' are the values the _POR_NOME lookups above take as input.
    ''' </summary>
    Public Function LISTAR_nomes() As List(Of String)
        'PASSO 2
        Dim ligacao_OleDbConnection01 As New OleDb.OleDbConnection
        Dim comando_OleDbCommand01 As New OleDb.OleDbCommand
        ligacao_OleDbConnection01.ConnectionString = String_de_conexao_local80
        ligacao_OleDbConnection01.Open()
        'PASSO 3 
        Dim String_SQL As String = "SELECT Designacao FROM tb14MateriaPrima"
        comando_OleDbCommand01.CommandText = String_SQL
        comando_OleDbCommand01.CommandType = CommandType.Text
        comando_OleDbCommand01.Connection = ligacao_OleDbConnection01
        'PASSO 4
        Dim DataReader_OleDbDataReader As OleDb.OleDbDataReader
        DataReader_OleDbDataReader = comando_OleDbCommand01.ExecuteReader
        'PASSO 5---------------------------------------------------
        Dim Lista_OBJECTS_COM_UM_SÓ_CAMPO As New List(Of String)
        While DataReader_OleDbDataReader.Read()
            Lista_OBJECTS_COM_UM_SÓ_CAMPO.Add(DataReader_OleDbDataReader.GetString(0))
        End While
        ligacao_OleDbConnection01.Close()
        Return Lista_OBJECTS_COM_UM_SÓ_CAMPO
    End Function
End Class
