Imports System.Data.OleDb
Imports Torvalor

''' <summary>
''' Sub-accounts stored in table tb09SubcontasFilho. Each method opens its own connection, using the
''' connection string given at construction.
''' </summary>
Public Class SubContaFILHO
    Public Property Sub_Conta_Pai As String
    Public Property Sub_Conta_Filho As String
    Public Property Designacao As String
    Public Property Natureza As String
    Private Property String_de_conexao_local80 As String

    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Public Sub ADD(
                    ByVal Sub_Conta_Pai50 As String,
                    ByVal Subconta_Filho50 As String,
                    ByVal Designacao50 As String,
                    ByVal Natureza50 As String,
                    Numero_da_Ordenacao550 As Integer,
                        ByVal Mostrar_SMS50 As Boolean)

        ' Numeracao comes from Buscas. The order number passed in by the caller is stored
        ' separately, in OrdemDePesquisa.
        Dim Nova_numeração As Integer = Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb09SubcontasFilho", "Numeracao")

        'CRIAR UMA CONEXAO COM A BASE CLASSES
        Dim CONEXAO As New OleDbConnection
        Dim COMANDO As New OleDbCommand
        CONEXAO.ConnectionString = String_de_conexao_local80
        CONEXAO.Open()

        'CRIAR VARIAVEIS PARA INSERIR DADOS NA BASE
        Dim VALORES_EM_STIRNG = "Numeracao, SubcontaPai, SubcontaFilho, Designacao, Natureza, Observacao, OrdemDePesquisa"
        'PASSAR OS PARAMETROS
        Dim PARAMETROS_EM_STRING = "?, ?, ?, ?, ?, 'jalnevan', ?"

        'CRIAR UMA STIRNG PARA IR PARA A BASE DE DADOS
        Dim QUERY = "INSERT INTO tb09SubcontasFilho (" & VALORES_EM_STIRNG & ") VALUES (" & PARAMETROS_EM_STRING & ")"

        'COMANDOS PARA IR PARA O CODE
        COMANDO.CommandText = QUERY
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONEXAO
        ' OleDb binds '?' placeholders by position, not by name. Parameters must be added in the
        ' same order as the columns listed above.
        COMANDO.Parameters.AddWithValue("@Numeracao", Nova_numeração)
        ' A Nothing argument is stored as an empty string, not as Null.
        COMANDO.Parameters.AddWithValue("@SubcontaPai", If(Sub_Conta_Pai50, ""))
        COMANDO.Parameters.AddWithValue("@SubcontaFilho", If(Subconta_Filho50, ""))
        COMANDO.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))
        COMANDO.Parameters.AddWithValue("@Natureza", If(Natureza50, ""))
        COMANDO.Parameters.AddWithValue("@OrdemDePesquisa", Numero_da_Ordenacao550)

        'EXECUTAR OS COMANDOS
        Dim leitor As OleDbDataReader = COMANDO.ExecuteReader

        ' The success message appears only when requested. Failures surface as exceptions from
        ' Open or ExecuteReader, so this line is not reached.
        If Mostrar_SMS50 = True Then
            MessageBox.Show("CONTA ADICIONADA COM SUCESSO!", "Preferências", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        CONEXAO.Close()
    End Sub

    Public Sub Actualiar(ByVal Sub_Conta_Pai50 As String,
                        ByVal Subconta_Filho50 As String,
                        ByVal Designacao50 As String,
                        ByVal Natureza50 As String)

        'CRIAR UMA CONEXAO COM A BASE CLASSES
        Dim CONEXAO As New OleDbConnection
        Dim COMANDO As New OleDbCommand
        CONEXAO.ConnectionString = String_de_conexao_local80
        CONEXAO.Open()

        'CRIAR VARIAVEIS PARA INSERIR DADOS NA BASE
        Dim A_ACTUALIZAR_EM_STIRNG = "SubcontaPai = ?" &
                                     ", Designacao = ?, " &
                                     "Natureza = ?"

        ' The sub-account code selects the row and is never changed by this update.
        Dim QUEAL_SUB_CONTA = "SubcontaFilho = ?"

        'CRIAR UMA STIRNG PARA IR PARA A BASE DE DADOS
        Dim QUERY = "UPDATE tb09SubcontasFilho SET " & A_ACTUALIZAR_EM_STIRNG & " WHERE " & QUEAL_SUB_CONTA & ""

        'COMANDOS PARA IR PARA O CODE
        COMANDO.CommandText = QUERY
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONEXAO
        COMANDO.Parameters.AddWithValue("@SubcontaPai", If(Sub_Conta_Pai50, ""))
        COMANDO.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))
        COMANDO.Parameters.AddWithValue("@Natureza", If(Natureza50, ""))
        ' The key is added last because its '?' is the last placeholder in the query.
        COMANDO.Parameters.AddWithValue("@SubcontaFilho", If(Subconta_Filho50, ""))

        'EXECUTAR OS COMANDOS
        Dim leitor As OleDbDataReader = COMANDO.ExecuteReader
        Dim Numero_de_tabelas_afectadas = leitor.RecordsAffected
        ' Anything other than exactly one affected row counts as failure, including zero when the
        ' code does not exist.
        If Numero_de_tabelas_afectadas = 1 Then
            MessageBox.Show("ACTUALIZADO!")
        Else
            MessageBox.Show("Falha ao tentar Actualizar!")
        End If
        CONEXAO.Close()
    End Sub

    Public Sub Eliminar_SUB_CONTA_FILHO_POR_CODIGO(ByVal SunContaFilho80 As String)

        'CRIAR UMA CONEXAO COM A BASE CLASSES
        Dim CONEXAO As New OleDbConnection
        Dim COMANDO As New OleDbCommand
        CONEXAO.ConnectionString = String_de_conexao_local80
        CONEXAO.Open()

        'CRIAR UMA STIRNG PARA IR PARA A BASE DE DADOS
        Dim QUERY = "DELETE FROM tb09SubcontasFilho WHERE " & "SubcontaFilho = ?"

        'COMANDOS PARA IR PARA O CODE
        COMANDO.CommandText = QUERY
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONEXAO
        COMANDO.Parameters.AddWithValue("@SubcontaFilho", If(SunContaFilho80, ""))

        'EXECUTAR OS COMANDOS
        Dim leitor As OleDbDataReader = COMANDO.ExecuteReader
        Dim Numero_de_tabelas_afectadas = leitor.RecordsAffected
        ' Success means exactly one row was removed. An unknown code removes nothing and reaches
        ' the else branch.
        If Numero_de_tabelas_afectadas = 1 Then
            MessageBox.Show("ACTUALIZADO!")
        Else
            MessageBox.Show("Falha ao tentar Actualizar!")
        End If
        CONEXAO.Close()
    End Sub

    ''' <summary>
    ''' Returns the first matching row. If no row matches, or a column is Null, GetString throws, so
    ''' the caller must pass an existing code.
    ''' </summary>
    Public Function BUSCAR_UMA_SUB_CONTA_FILHO(ByVal Sub_Conta_Filho50 As String) As SubContaFILHO

        'CRIAR UMA CONEXAO COM A BASE CLASSES
        Dim CONEXAO As New OleDbConnection
        Dim COMANDO As New OleDbCommand
        CONEXAO.ConnectionString = String_de_conexao_local80
        CONEXAO.Open()

        'CRIAR VARIAVEIS PARA INSERIR DADOS NA BASE
        Dim QUERY = "SELECT SubcontaPai, SubcontaFilho, Designacao, Natureza FROM tb09SubcontasFilho WHERE " & "SubcontaFilho = ?"


        'COMANDOS PARA IR PARA O CODE
        COMANDO.CommandText = QUERY
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONEXAO
        COMANDO.Parameters.AddWithValue("@SubcontaFilho", If(Sub_Conta_Filho50, ""))

        'EXECUTAR OS COMANDOS
        Dim leitor As OleDbDataReader = COMANDO.ExecuteReader


        leitor.Read()
        Dim SUBCONTAFILHO80 As New SubContaFILHO(String_de_conexao_local80)
        ' Columns are read by position, matching the order of the SELECT list.
        SUBCONTAFILHO80.Sub_Conta_Pai = leitor.GetString(0)
        SUBCONTAFILHO80.Sub_Conta_Filho = leitor.GetString(1)
        SUBCONTAFILHO80.Designacao = leitor.GetString(2)
        SUBCONTAFILHO80.Natureza = leitor.GetString(3)
        CONEXAO.Close()
        Return SUBCONTAFILHO80
    End Function

    ''' <summary>
    ''' Returns the code of the sub-account whose designation and parent both match. With several
    ''' matches the first row read is returned. With none, GetString throws.
    ''' </summary>
    Public Function BUSCAR_CONTA_POR_DESIGNACAO(ByVal DESIGNACAO50 As String, ByVal SubContaPai50 As String) As String

        'CRIAR UMA CONEXAO COM A BASE CLASSES
        Dim CONEXAO As New OleDbConnection
        Dim COMANDO As New OleDbCommand
        CONEXAO.ConnectionString = String_de_conexao_local80
        CONEXAO.Open()

        'CRIAR VARIAVEIS PARA INSERIR DADOS NA BASE
        Dim QUERY = "SELECT SubcontaFilho FROM tb09SubcontasFilho WHERE " & "Designacao = ? and " & "SubContaPai = ?"


        'COMANDOS PARA IR PARA O CODE
        COMANDO.CommandText = QUERY
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONEXAO
        COMANDO.Parameters.AddWithValue("@Designacao", If(DESIGNACAO50, ""))
        COMANDO.Parameters.AddWithValue("@SubContaPai", If(SubContaPai50, ""))

        'EXECUTAR OS COMANDOS
        Dim leitor As OleDbDataReader = COMANDO.ExecuteReader

        leitor.Read()
        Dim C8O As New Conta(String_de_conexao_local80)

        Dim Conta As String = leitor.GetString(0)
        CONEXAO.Close()
        Return Conta
    End Function

    ''' <summary>
    ''' Returns the designation for one sub-account code. It throws when the code is absent or the
    ''' designation is Null.
    ''' </summary>
    Public Function BUSCAR_DESIGNACAO_DA_CONTA_POR_CONTA(ByVal Sub_Conta_Filho50 As String) As String

        'CRIAR UMA CONEXAO COM A BASE CLASSES
        Dim CONEXAO As New OleDbConnection
        Dim COMANDO As New OleDbCommand
        CONEXAO.ConnectionString = String_de_conexao_local80
        CONEXAO.Open()

        'CRIAR VARIAVEIS PARA INSERIR DADOS NA BASE
        Dim QUERY = "SELECT Designacao FROM tb09SubcontasFilho WHERE " & "SubcontaFilho = ?"


        'COMANDOS PARA IR PARA O CODE
        COMANDO.CommandText = QUERY
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONEXAO
        COMANDO.Parameters.AddWithValue("@SubcontaFilho", If(Sub_Conta_Filho50, ""))

        'EXECUTAR OS COMANDOS
        Dim leitor As OleDbDataReader = COMANDO.ExecuteReader

        leitor.Read()
        Dim C8O As New Conta(String_de_conexao_local80)

        Dim Designacao As String = leitor.GetString(0)
        CONEXAO.Close()
        Return Designacao
    End Function

    ''' <summary>
    ''' Exact match on the parent code. Returns an empty list when the parent has no sub-accounts.
    ''' Row order is whatever the database returns.
    ''' </summary>
    Public Function LISTAR_TODAS_SUS_CONTAS_FILHO_DE_UMA_SUB_CONTA_PAI(ByVal Sub_Conta_Pai50 As String) As List(Of SubContaFILHO)

        'CRIAR UMA CONEXAO COM A BASE CLASSES
        Dim CONEXAO As New OleDbConnection
        Dim COMANDO As New OleDbCommand
        CONEXAO.ConnectionString = String_de_conexao_local80
        CONEXAO.Open()

        'CRIAR UMA STIRNG PARA IR PARA A BASE DE DADOS
        Dim QUERY = "SELECT SubcontaPai, SubcontaFilho, Designacao, Natureza FROM tb09SubcontasFilho WHERE " & "SubcontaPai = ?"

        'COMANDOS PARA IR PARA O CODE
        COMANDO.CommandText = QUERY
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONEXAO
        COMANDO.Parameters.AddWithValue("@SubcontaPai", If(Sub_Conta_Pai50, ""))

        'EXECUTAR OS COMANDOS
        Dim leitor As OleDbDataReader = COMANDO.ExecuteReader

        Dim ListaDeIntegrandes As New List(Of SubContaFILHO)
        Dim Contador As Integer = 1
        While leitor.Read
            Contador = Contador + 1
            Dim SUBCONTAFILHO80 As New SubContaFILHO(String_de_conexao_local80)
            SUBCONTAFILHO80.Sub_Conta_Pai = leitor.GetString(0)
            SUBCONTAFILHO80.Sub_Conta_Filho = leitor.GetString(1)
            SUBCONTAFILHO80.Designacao = leitor.GetString(2)
            SUBCONTAFILHO80.Natureza = leitor.GetString(3)
            ListaDeIntegrandes.Add(SUBCONTAFILHO80)
        End While
        CONEXAO.Close()
        Return ListaDeIntegrandes
    End Function

    ''' <summary>
    ''' Prefix match on the parent code. For example, account 6 matches parents 6, 60, 61 and 612.
    ''' Because Conta50 is an Integer, only digits reach the query text.
    ''' </summary>
    Public Function LISTAR_TODAS_SUS_CONTAS_FILHO_DE_UMA_CONTA_PRINCIAPAL(ByVal Conta50 As Integer) As List(Of SubContaFILHO)

        'CRIAR UMA CONEXAO COM A BASE CLASSES
        Dim CONEXAO As New OleDbConnection
        Dim COMANDO As New OleDbCommand
        CONEXAO.ConnectionString = String_de_conexao_local80
        CONEXAO.Open()

        'CRIAR UMA STIRNG PARA IR PARA A BASE DE DADOS
        Dim QUERY = "SELECT SubcontaPai, SubcontaFilho, Designacao, Natureza FROM tb09SubcontasFilho WHERE " & "SubcontaPai Like '" & Conta50.ToString & "%' order by SubcontaPai asc"

        'COMANDOS PARA IR PARA O CODE
        COMANDO.CommandText = QUERY
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONEXAO

        'EXECUTAR OS COMANDOS
        Dim leitor As OleDbDataReader = COMANDO.ExecuteReader

        Dim ListaDeIntegrandes As New List(Of SubContaFILHO)
        Dim Contador As Integer = 1
        While leitor.Read
            Contador = Contador + 1
            Dim SUBCONTAFILHO80 As New SubContaFILHO(String_de_conexao_local80)
            SUBCONTAFILHO80.Sub_Conta_Pai = leitor.GetString(0)
            SUBCONTAFILHO80.Sub_Conta_Filho = leitor.GetString(1)
            SUBCONTAFILHO80.Designacao = leitor.GetString(2)
            SUBCONTAFILHO80.Natureza = leitor.GetString(3)
            ListaDeIntegrandes.Add(SUBCONTAFILHO80)
        End While
        CONEXAO.Close()
        Return ListaDeIntegrandes
    End Function

    ''' <summary>
    ''' Returns only designations for one parent, in database order. The result is empty when none
    ''' exist.
    ''' </summary>
    Public Function LISTAR_NOMES(ByVal Sub_Conta_Pai50 As String) As List(Of String)

        'CRIAR UMA CONEXAO COM A BASE CLASSES
        Dim CONEXAO As New OleDbConnection
        Dim COMANDO As New OleDbCommand
        CONEXAO.ConnectionString = String_de_conexao_local80
        CONEXAO.Open()

        'CRIAR UMA STIRNG PARA IR PARA A BASE DE DADOS
        Dim QUERY = "SELECT Designacao FROM tb09SubcontasFilho WHERE " & "SubcontaPai = ?"

        'COMANDOS PARA IR PARA O CODE
        COMANDO.CommandText = QUERY
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONEXAO
        COMANDO.Parameters.AddWithValue("@SubcontaPai", If(Sub_Conta_Pai50, ""))

        'EXECUTAR OS COMANDOS
        Dim leitor As OleDbDataReader = COMANDO.ExecuteReader

        Dim ListaDeIntegrandes As New List(Of String)
        Dim Contador As Integer = 1
        While leitor.Read
            ListaDeIntegrandes.Add(leitor.GetString(0))
        End While
        CONEXAO.Close()
        Return ListaDeIntegrandes
    End Function

    ''' <summary>
    ''' Next OrdemDePesquisa for a parent is the highest existing value plus one, or 1 when the
    ''' parent has none. For example, existing 1, 2 and 5 give 6; gaps are not reused.
    ''' </summary>
    Public Function BUSCAR_NUMERACAO_NOVA(ByVal Sub_Conta_Pai50 As String) As Integer
        Dim Doperacao80 As New SubContaFILHO(String_de_conexao_local80)

        ' Separar os casos
        ' caso existir contas nesta categoria
        ' caso o contrário apresenta o numero 1.
        If Doperacao80.Existe_sub_conta_desta_conta(Sub_Conta_Pai50) = True Then
            'Esiste contas nesta categoria e o seu numero não pode ser repetido
            '******************************************
            'Mandar para a ultima numeracao be o utilizador digitar a designação.
            '******************************************
            'CRIAR UMA CONEXAO COM A BASE CLASSES
            Dim CONEXAO As New OleDbConnection
            Dim COMANDO As New OleDbCommand
            CONEXAO.ConnectionString = String_de_conexao_local80
            CONEXAO.Open()

            'CRIAR VARIAVEIS PARA INSERIR DADOS NA BASE
            Dim QUERY = "SELECT MAX(OrdemDePesquisa) FROM tb09SubcontasFilho where SubcontaPai = ?"

            'COMANDOS PARA IR PARA O CODE
            COMANDO.CommandText = QUERY
            COMANDO.CommandType = CommandType.Text
            COMANDO.Connection = CONEXAO
            COMANDO.Parameters.AddWithValue("@SubcontaPai", If(Sub_Conta_Pai50, ""))

            'EXECUTAR OS COMANDOS
            Dim leitor As OleDbDataReader = COMANDO.ExecuteReader

            leitor.Read()
            ' OrdemDePesquisa must be readable as a 32-bit integer here.
            Dim Maior_NUMERACAO As Integer = leitor.GetInt32(0)
            CONEXAO.Close()

            Return Maior_NUMERACAO + 1
        Else
            'Nesta conta ainda não existe uma subconta.
            Return 1
        End If
    End Function

    ''' <summary>
    ''' True when at least one row of this parent has a non-Null OrdemDePesquisa. COUNT of a column
    ''' skips Null values, so such rows are not counted.
    ''' </summary>
    Private Function Existe_sub_conta_desta_conta(ByVal Sub_Conta_Pai50 As String) As Boolean
        'CRIAR UMA CONEXAO COM A BASE CLASSES
        Dim CONEXAO As New OleDbConnection
        Dim COMANDO As New OleDbCommand
        CONEXAO.ConnectionString = String_de_conexao_local80
        CONEXAO.Open()

        'CRIAR VARIAVEIS PARA INSERIR DADOS NA BASE
        Dim QUERY = "SELECT count(OrdemDePesquisa) FROM tb09SubcontasFilho where SubcontaPai = ?"

        'COMANDOS PARA IR PARA O CODE
        COMANDO.CommandText = QUERY
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = CONEXAO
        COMANDO.Parameters.AddWithValue("@SubcontaPai", If(Sub_Conta_Pai50, ""))

        'EXECUTAR OS COMANDOS
        Dim leitor As OleDbDataReader = COMANDO.ExecuteReader

        leitor.Read()
        Dim Numero = leitor.GetInt32(0)
        CONEXAO.Close()
        ' Any count above zero means the parent already has numbered sub-accounts.
        If Numero > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
End Class
