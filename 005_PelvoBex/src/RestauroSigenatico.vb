' Stores and reads restore records in a Restores table through OLE DB. Each shared function opens
' its own connection from String_de_Conexao80, runs one statement and closes it. ADICIONAR inserts
' a row numbered by Pegar_Numeracao_Nova and marked as running. CONFIRMAR_EXECUSSAO_DESAGENDANDO_O
' clears that running flag, and EXCLUIR_O_RESTAURO marks the row deleted without removing it. The
' lookup functions map the same ten columns onto a new instance and derive Tempo_completo from the
' stored date and time parts.
Imports System.Data.OleDb
Imports Torvalor.Converter
''' <summary>
''' Instances are plain data holders that the lookup functions fill. Hora and Segundo are strings
''' while Minuto is an Integer, and database values are converted implicitly when assigned.
''' </summary>
Public Class RestauroSigenatico

    Public Property Codigo_restauro As String
    Public Property Descricao As String
    Public Property Codigo_Copia As String
    Public Property DataRestauro As Date
    Public Property Username_restauro As String
    Public Property Minuto As Integer
    Public Property Hora As String
    Public Property Segundo As String
    Public Property Tempo_completo As String
    ''' <summary>
    ''' Declared as String, so assigning True or False stores the text "True" or "False" rather than
    ''' a Boolean.
    ''' </summary>
    Public Property Este_restauro_existe As String
    Public Property Em_execussao As String
    Public Property Caminho_do_ficheiro As String

    ''' <summary>
    ''' Inserts a restore row that starts out not deleted and running. Numeracao comes from
    ''' Pegar_Numeracao_Nova, and CodigoRestauro is "Rst" followed by that number; a current maximum
    ''' of 41 gives 42 and "Rst42". The function returns True whenever no exception is raised, and
    ''' failures from opening or executing reach the caller.
    ''' </summary>
    Public Shared Function ADICIONAR(ByVal Codigo_Copia50 As String, ByVal Descricao50 As String, ByVal Username50 As String, ByVal Caminho_do_Ficheiro50 As String) As Boolean
        Dim Comando As OleDbCommand
        Dim Conexao As OleDbConnection
        Dim Adicionar1 As String
        Dim Adicionar2 As String
        Dim Adicionar3 As String

        Dim Adicionado As String
        Dim Adicionado2 As String
        Dim Adicionado3 As String
        Dim Final As String
        Dim Final1 As String


        Dim Inserir_A_Primeira_Parte_De_Uma_Cruza As String
        Dim Inserir_A_Segunda_Parte_De_Uma_Cruza As String
        Dim Inserir_A_Ultima_Parte_De_Uma_Cruza As String

        Dim Data As Date = Now.Date().Date
        Dim Hora As Integer = Now.Hour()
        Dim Minutos As Integer = Now.Minute()
        Dim Segundo As Integer = Now.Second()
        Dim LeitorOdbc As OleDbDataReader
        Dim Códgio_Numeracao As Integer
        Dim Códgio_Resotrs As String
        ' The new number is fetched on a separate connection before this connection opens.
        Códgio_Numeracao = Pegar_Numeracao_Nova()
        Códgio_Resotrs = "Rst" + Códgio_Numeracao.ToString
        Conexao = New OleDbConnection
        Comando = New OleDbCommand
        Conexao.ConnectionString = String_de_Conexao80
        Conexao.Open()
        Adicionar1 = "Numeracao, CodigoRestauro, CodigoCopia, Descricao, DataRestauro, HoraRestauro,"
        Adicionar2 = "MinutoRestauro, SegundoRestauro, Username, Excluido,"
        Adicionar3 = "EmExecussao, CaminhoDoFicheiro"
        Final = Adicionar1 + Adicionar2 + Adicionar3
        ' The twelve values must line up with the twelve columns in Final. The number, code, date
        ' and time parts are written into the SQL text, while the copy code, description, username
        ' and file path are ? placeholders. The date is joined in as text between quotes, so its
        ' format follows the current culture's Date-to-String conversion.
        Adicionado = "" + Códgio_Numeracao.ToString + ", '" + Códgio_Resotrs + "', ?, ?, '" & Data & "',"
        Adicionado2 = "" + Hora.ToString + ", " + Minutos.ToString + ","
        Adicionado3 = "" + Segundo.ToString + ", ?, False, True, ?"
        Final1 = Adicionado + Adicionado2 + Adicionado3

        Inserir_A_Primeira_Parte_De_Uma_Cruza = "" + Final1 + ""
        Inserir_A_Segunda_Parte_De_Uma_Cruza = "" + Inserir_A_Primeira_Parte_De_Uma_Cruza + ""

        Inserir_A_Ultima_Parte_De_Uma_Cruza = "INSERT INTO Restores (" + Final + ") VALUES (" + Inserir_A_Segunda_Parte_De_Uma_Cruza + ")"
        Comando.CommandText = Inserir_A_Ultima_Parte_De_Uma_Cruza
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ' OLE DB placeholders are positional and the parameter names are not matched. These four
        ' must therefore be added in the order their ? marks appear. A Nothing argument is stored
        ' as an empty string.
        Comando.Parameters.AddWithValue("@CodigoCopia", If(Codigo_Copia50, ""))
        Comando.Parameters.AddWithValue("@Descricao", If(Descricao50, ""))
        Comando.Parameters.AddWithValue("@Username", If(Username50, ""))
        Comando.Parameters.AddWithValue("@CaminhoDoFicheiro", If(Caminho_do_Ficheiro50, ""))
        LeitorOdbc = Comando.ExecuteReader()
        Conexao.Close()
        Return True
    End Function


    ''' <summary>
    ''' Clears the running flag of one restore. The WHERE clause requires EmExecussao to be True as
    ''' well as a matching code. An already stopped restore, an unknown code, or a code matching
    ''' several running rows all return False; only exactly one changed row returns True. Deleted
    ''' state is not checked.
    ''' </summary>
    Public Shared Function CONFIRMAR_EXECUSSAO_DESAGENDANDO_O(ByVal Codigo_Restauro50 As String) As Boolean
        Dim Conexao As OleDbConnection
        Dim Adicionar As String

        Dim Comando As OleDbCommand
        Dim Comando2 As String
        Dim Final As String
        Conexao = New OleDbConnection
        Comando = New OleDbCommand
        Conexao.ConnectionString = String_de_Conexao80
        Conexao.Open()
        Adicionar = "EmExecussao = False"


        Dim FinalA3 As String
        Dim LeitorOdbc As OleDbDataReader
        Dim Quantos As Integer


        FinalA3 = " WHERE EmExecussao = True and CodigoRestauro = ?"
        Comando2 = "" & FinalA3 & ""


        Final = "UPDATE Restores SET " + Adicionar + "" & Comando2 & ""
        Comando.CommandText = Final
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("@CodigoRestauro", If(Codigo_Restauro50, ""))
        LeitorOdbc = Comando.ExecuteReader()
        ' RecordsAffected on the reader from ExecuteReader reports how many rows the UPDATE
        ' changed.
        Quantos = LeitorOdbc.RecordsAffected
        Conexao.Close()
        If Quantos = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Soft delete: the row stays in the table with Excluido True and its running flag cleared. It
    ''' still counts in QUANTOS_RESTAUROS_EXISTEM and in MAX(Numeracao), but LISTAR_RESTAUROS leaves
    ''' it out. Returns True only when exactly one row matched the code.
    ''' </summary>
    Public Shared Function EXCLUIR_O_RESTAURO(ByVal Codigo_Restauro50 As String) As Boolean
        Dim Conexao As OleDbConnection
        Dim Comando As OleDbCommand
        Dim Final As String
        Dim LeitorOdbc As OleDbDataReader
        Dim Quantos As Integer
        Conexao = New OleDbConnection
        Comando = New OleDbCommand
        Conexao.ConnectionString = String_de_Conexao80
        Conexao.Open()
        Final = "UPDATE Restores SET Excluido = True, EmExecussao = False WHERE CodigoRestauro = ?"
        Comando.CommandText = Final
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("@CodigoRestauro", If(Codigo_Restauro50, ""))
        LeitorOdbc = Comando.ExecuteReader()
        Quantos = LeitorOdbc.RecordsAffected
        Conexao.Close()
        If Quantos = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Rows are matched on CodigoCopia, and only the first row read is used if several restores
    ''' share a copy code. With no matching row, reading column 0 throws, and the exception reaches
    ''' the caller after the Finally block closes the connection.
    ''' </summary>
    Public Shared Function BUSCAR_UM_RESTAURO(ByVal Id_Restauro50 As String) As RestauroSigenatico
        Dim ResultadoSelect As RestauroSigenatico
        Dim Conexao As OleDbConnection
        Dim Select_Completo1 As String
        Dim Select_Completo2 As String
        Dim Select_Completo3 As String
        Dim Comando As OleDbCommand
        Dim LeitorOdbc As OleDbDataReader
        Conexao = New OleDbConnection
        Comando = New OleDbCommand
        Conexao.ConnectionString = String_de_Conexao80
        Conexao.Open()
        Try

        Select_Completo1 = "CodigoRestauro, CodigoCopia, Descricao, DataRestauro, HoraRestauro, MinutoRestauro,"
        Select_Completo2 = "SegundoRestauro, Username, EmExecussao, CaminhoDoFicheiro"
        Select_Completo3 = Select_Completo1 + Select_Completo2
        Comando.CommandText = "SELECT " + Select_Completo3 + " FROM Restores WHERE CodigoCopia = ?"
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("@CodigoCopia", If(Id_Restauro50, ""))
        LeitorOdbc = Comando.ExecuteReader()
        LeitorOdbc.Read()

        ResultadoSelect = New RestauroSigenatico

        ' The column indexes follow the order of the SELECT list above, so changing that list
        ' means changing these indexes too.
        ResultadoSelect.Codigo_restauro = LeitorOdbc(0)
        ResultadoSelect.Codigo_Copia = LeitorOdbc(1)
        ResultadoSelect.Descricao = LeitorOdbc(2)
        ResultadoSelect.DataRestauro = LeitorOdbc(3)
        ResultadoSelect.Hora = LeitorOdbc(4)
        ResultadoSelect.Minuto = LeitorOdbc(5)
        ResultadoSelect.Segundo = LeitorOdbc(6)
        ResultadoSelect.Username_restauro = LeitorOdbc(7)
        ResultadoSelect.Em_execussao = LeitorOdbc(8)
        ResultadoSelect.Caminho_do_ficheiro = LeitorOdbc(9)
        ' This must come after every field is filled, because it reads DataRestauro, Hora, Minuto
        ' and Segundo back from the new instance.
        ResultadoSelect.Tempo_completo = COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(ResultadoSelect.DataRestauro, ResultadoSelect.Hora, ResultadoSelect.Minuto, ResultadoSelect.Segundo)

        ResultadoSelect.Este_restauro_existe = True

        Finally
        Conexao.Close()
        End Try

        Return ResultadoSelect

    End Function

    ''' <summary>
    ''' Returns the restore with the highest Numeracao, which is the one ADICIONAR added most
    ''' recently. Neither the count nor the ordering excludes deleted rows, so the result can be a
    ''' restore marked Excluido.
    ''' </summary>
    Public Shared Function BUSCAR_ULTIMO_RESTAURO() As RestauroSigenatico
        Dim ResultadoSelect As RestauroSigenatico
        Dim Conexao As OleDbConnection
        Dim Select_Completo1 As String
        Dim Select_Completo2 As String
        Dim Select_Completo3 As String
        Dim Comando As OleDbCommand
        Dim LeitorOdbc As OleDbDataReader
        Dim PARTE_FINAL_DA_BUSCA_DEL_RESTOURE As String
        Dim SELECT_PARA_PROCURAR_RESTOURE As String
        ' QUANTOS_RESTAUROS_EXISTEM runs first on its own connection. A count of 0 skips the
        ' query, so Read never lands on an empty result.
        If QUANTOS_RESTAUROS_EXISTEM() > 0 Then
            Conexao = New OleDbConnection
            Comando = New OleDbCommand
            Conexao.ConnectionString = String_de_Conexao80
            Conexao.Open()

            Select_Completo1 = "CodigoRestauro, CodigoCopia, Descricao, DataRestauro, HoraRestauro, MinutoRestauro,"
            Select_Completo2 = "SegundoRestauro, Username, EmExecussao, CaminhoDoFicheiro"
            Select_Completo3 = Select_Completo1 + Select_Completo2

            ' Descending order puts the highest number first, and only that first row is read.
            PARTE_FINAL_DA_BUSCA_DEL_RESTOURE = " ORDER BY Numeracao DESC"
            SELECT_PARA_PROCURAR_RESTOURE = "SELECT " + Select_Completo3 + " FROM Restores" + PARTE_FINAL_DA_BUSCA_DEL_RESTOURE + ""
            Comando.CommandText = SELECT_PARA_PROCURAR_RESTOURE
            Comando.CommandType = CommandType.Text
            Comando.Connection = Conexao
            LeitorOdbc = Comando.ExecuteReader()
            LeitorOdbc.Read()

            ResultadoSelect = New RestauroSigenatico

            ResultadoSelect.Codigo_restauro = LeitorOdbc(0)
            ResultadoSelect.Codigo_Copia = LeitorOdbc(1)
            ResultadoSelect.Descricao = LeitorOdbc(2)
            ResultadoSelect.DataRestauro = LeitorOdbc(3)
            ResultadoSelect.Hora = LeitorOdbc(4)
            ResultadoSelect.Minuto = LeitorOdbc(5)
            ResultadoSelect.Segundo = LeitorOdbc(6)
            ResultadoSelect.Username_restauro = LeitorOdbc(7)
            ResultadoSelect.Em_execussao = LeitorOdbc(8)
            ResultadoSelect.Caminho_do_ficheiro = LeitorOdbc(9)
            ResultadoSelect.Tempo_completo = COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(ResultadoSelect.DataRestauro, ResultadoSelect.Hora, ResultadoSelect.Minuto, ResultadoSelect.Segundo)

            ResultadoSelect.Este_restauro_existe = True

            Conexao.Close()

            Return ResultadoSelect
        Else
            ' This placeholder is returned for an empty table. Text fields read "Vazio", the time
            ' parts are zero, the date is today, and Este_restauro_existe holds "False".
            ' Descricao, Em_execussao and Caminho_do_ficheiro stay Nothing.
            ResultadoSelect = New RestauroSigenatico
            ResultadoSelect.Codigo_restauro = "Vazio"
            ResultadoSelect.Codigo_Copia = "Vazio"
            ResultadoSelect.DataRestauro = Now.Date()
            ResultadoSelect.Hora = 0
            ResultadoSelect.Minuto = 0
            ResultadoSelect.Segundo = 0
            ResultadoSelect.Username_restauro = "Vazio"
            ResultadoSelect.Tempo_completo = "Vazio"
            ResultadoSelect.Este_restauro_existe = False
            Return ResultadoSelect

        End If


    End Function

    ''' <summary>
    ''' Returns the first row read whose EmExecussao is True. There is no ORDER BY and no filter on
    ''' Excluido, so with several running restores the row returned depends on the database's row
    ''' order. With no running restore, reading column 0 throws once the Finally block has closed
    ''' the connection.
    ''' </summary>
    Public Shared Function BUSCAR_O_RESTAURO_AGENDADO() As RestauroSigenatico
        Dim ResultadoSelect As RestauroSigenatico
        Dim Conexao As OleDbConnection
        Dim Select_Completo1 As String
        Dim Select_Completo2 As String
        Dim Select_Completo3 As String
        Dim Comando As OleDbCommand
        Dim LeitorOdbc As OleDbDataReader
        Dim ComandoExecuta As String
        Dim Comando_De_Verificacao As String
        Conexao = New OleDbConnection
        Comando = New OleDbCommand
        Conexao.ConnectionString = String_de_Conexao80
        Conexao.Open()
        Try

        Select_Completo1 = "CodigoRestauro, CodigoCopia, Descricao, DataRestauro, HoraRestauro, MinutoRestauro,"
        Select_Completo2 = "SegundoRestauro, Username, EmExecussao, CaminhoDoFicheiro"
        Select_Completo3 = Select_Completo1 + Select_Completo2

        Comando_De_Verificacao = " WHERE EmExecussao = True"
        ComandoExecuta = "SELECT " + Select_Completo3 + " FROM Restores" + Comando_De_Verificacao + ""
        Comando.CommandText = ComandoExecuta
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        LeitorOdbc = Comando.ExecuteReader()
        LeitorOdbc.Read()

        ResultadoSelect = New RestauroSigenatico

        ResultadoSelect.Codigo_restauro = LeitorOdbc(0)
        ResultadoSelect.Codigo_Copia = LeitorOdbc(1)
        ResultadoSelect.Descricao = LeitorOdbc(2)
        ResultadoSelect.DataRestauro = LeitorOdbc(3)
        ResultadoSelect.Hora = LeitorOdbc(4)
        ResultadoSelect.Minuto = LeitorOdbc(5)
        ResultadoSelect.Segundo = LeitorOdbc(6)
        ResultadoSelect.Username_restauro = LeitorOdbc(7)
        ResultadoSelect.Em_execussao = LeitorOdbc(8)
        ResultadoSelect.Caminho_do_ficheiro = LeitorOdbc(9)
        ResultadoSelect.Tempo_completo = COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(ResultadoSelect.DataRestauro, ResultadoSelect.Hora, ResultadoSelect.Minuto, ResultadoSelect.Segundo)

        ResultadoSelect.Este_restauro_existe = True

        Finally
        Conexao.Close()
        End Try

        Return ResultadoSelect

    End Function

    ''' <summary>
    ''' Builds one instance per row not marked deleted, running or not, in the order the database
    ''' returns them. An empty table, or one where every row is deleted, gives an empty list.
    ''' </summary>
    Public Shared Function LISTAR_RESTAUROS() As List(Of RestauroSigenatico)
        Dim LISTA_QUE_VAI_ENCHER As List(Of RestauroSigenatico)
        Dim RESTOURES_BACKUP As RestauroSigenatico
        Dim Conexao As OleDbConnection
        Dim Fazer_SELECT As OleDbCommand
        Dim Estas_Linhas_de_Select As String

        Conexao = New OleDbConnection
        Fazer_SELECT = New OleDbCommand
        Conexao.ConnectionString = String_de_Conexao80
        Conexao.Open()
        Estas_Linhas_de_Select = "CodigoRestauro, CodigoCopia, Descricao, DataRestauro, HoraRestauro, MinutoRestauro, SegundoRestauro, Username, EmExecussao, CaminhoDoFicheiro"
        Fazer_SELECT.CommandText = "SELECT " + Estas_Linhas_de_Select + " FROM Restores where Excluido = False"
        Fazer_SELECT.CommandType = CommandType.Text
        Fazer_SELECT.Connection = Conexao
        Dim LEITOR_ODBC As OleDbDataReader
        LEITOR_ODBC = Fazer_SELECT.ExecuteReader()
        LISTA_QUE_VAI_ENCHER = New List(Of RestauroSigenatico)

        Do While LEITOR_ODBC.Read()
            RESTOURES_BACKUP = New RestauroSigenatico

            RESTOURES_BACKUP.Codigo_restauro = LEITOR_ODBC(0)
            RESTOURES_BACKUP.Codigo_Copia = LEITOR_ODBC(1)
            RESTOURES_BACKUP.Descricao = LEITOR_ODBC(2)
            RESTOURES_BACKUP.DataRestauro = LEITOR_ODBC(3)
            RESTOURES_BACKUP.Hora = LEITOR_ODBC(4)
            RESTOURES_BACKUP.Minuto = LEITOR_ODBC(5)
            RESTOURES_BACKUP.Segundo = LEITOR_ODBC(6)
            RESTOURES_BACKUP.Username_restauro = LEITOR_ODBC(7)
            RESTOURES_BACKUP.Em_execussao = LEITOR_ODBC(8)
            RESTOURES_BACKUP.Caminho_do_ficheiro = LEITOR_ODBC(9)

            RESTOURES_BACKUP.Tempo_completo = COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(RESTOURES_BACKUP.DataRestauro, RESTOURES_BACKUP.Hora, RESTOURES_BACKUP.Minuto, RESTOURES_BACKUP.Segundo)
            RESTOURES_BACKUP.Este_restauro_existe = True
            LISTA_QUE_VAI_ENCHER.Add(RESTOURES_BACKUP)

        Loop
        Conexao.Close()
        Return LISTA_QUE_VAI_ENCHER
    End Function

    ''' <summary>
    ''' Counts every row, deleted or not. COUNT always returns one row, so Read succeeds, and the
    ''' Catch falls back to 0 if the value cannot be converted to Integer.
    ''' </summary>
    Public Shared Function QUANTOS_RESTAUROS_EXISTEM() As Integer
        Dim Conexao As OleDbConnection
        Dim Comando As OleDbCommand
        Dim Newsql As String
        Dim Registos_Retornador As OleDbDataReader
        Dim Quantidade_de_Backups As Integer
        Conexao = New OleDbConnection
        Comando = New OleDbCommand


        Conexao.ConnectionString = String_de_Conexao80
        Conexao.Open()
        Newsql = "SELECT COUNT(Numeracao) FROM Restores"
        Comando.CommandText = Newsql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Registos_Retornador = Comando.ExecuteReader()
        Registos_Retornador.Read()
        Try

            Quantidade_de_Backups = Registos_Retornador(0)

        Catch ex As Exception
            Quantidade_de_Backups = 0
        End Try
        Conexao.Close()
        Return Quantidade_de_Backups
    End Function

    ''' <summary>
    ''' Counts only rows that are running and not deleted, whereas BUSCAR_O_RESTAURO_AGENDADO checks
    ''' EmExecussao alone.
    ''' </summary>
    Public Shared Function QUANTOS_RESTAUROS_ESTAO_AGENDADOS() As Integer
        Dim Conexao As OleDbConnection
        Dim Comando As OleDbCommand
        Dim Newsql As String
        Dim Registos_Retornador As OleDbDataReader
        Dim Quantidade_de_Backups As Integer
        Conexao = New OleDbConnection
        Comando = New OleDbCommand


        Conexao.ConnectionString = String_de_Conexao80
        Conexao.Open()
        Newsql = "SELECT COUNT(Numeracao) FROM Restores where EmExecussao = True AND Excluido = False"
        Comando.CommandText = Newsql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Registos_Retornador = Comando.ExecuteReader()
        Registos_Retornador.Read()
        Try

            Quantidade_de_Backups = Registos_Retornador(0)

        Catch ex As Exception
            Quantidade_de_Backups = 0
        End Try
        Conexao.Close()
        Return Quantidade_de_Backups
    End Function

    ''' <summary>
    ''' The next number is MAX(Numeracao) + 1, so a maximum of 7 gives 8. On an empty table MAX
    ''' returns NULL, GetInt32 throws, the Catch sets 0 and the result is 1. Deleted rows keep their
    ''' numbers, so numbers are not reused after EXCLUIR_O_RESTAURO.
    ''' </summary>
    Public Shared Function Pegar_Numeracao_Nova() As Integer
        Dim Conexao As OleDbConnection
        Dim Comando As OleDbCommand
        Dim Newsql As String
        Dim Registos_Retornador As OleDbDataReader
        Dim ULTIMA_NUMERACAO As Integer
        Conexao = New OleDbConnection
        Comando = New OleDbCommand


        Conexao.ConnectionString = String_de_Conexao80
        Conexao.Open()
        Newsql = "SELECT MAX(Numeracao) FROM Restores"
        Comando.CommandText = Newsql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Registos_Retornador = Comando.ExecuteReader()
        Registos_Retornador.Read()
        Try

            ULTIMA_NUMERACAO = Registos_Retornador.GetInt32(0)

        Catch ex As Exception
            ULTIMA_NUMERACAO = 0
        End Try
        Conexao.Close()
        Return ULTIMA_NUMERACAO + 1
    End Function

End Class
