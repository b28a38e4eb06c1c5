' Gives shared helpers over one Access database file in the application's startup folder. Each
' helper opens its own OleDb connection, runs one statement and closes the connection again.
' Connection strings put the ACE OLEDB 12.0 provider in front of a quoted path, which is either
' passed in or fixed to the startup folder. Stored values come from the VariaveisDeSistema table
' keyed by Nome, and two table-wide helpers count rows and delete rows.
' O_CHILCAT_TA_EM_DIA_ate_vai_assinar first checks that the database opens, then reads a stored
' value with BUSCAR_NSABIYA_MONO and passes it to AssinaturaDIgital.ASSINAT_ESTE_TEXTO11.
Imports System.Data.OleDb
Imports Torvalor


Public Class Aplicacao
    Inherits Torvalor.UniversalForms.Aplicacao

    Public Shared Sub INICIALIZAR_A_CONEXAO21()

    End Sub
    ''' <summary>
    ''' Tests reachability only by opening and at once closing a connection to the startup-folder
    ''' database. Any exception, such as a missing file or provider, is caught and returned as
    ''' False, so callers get no error detail.
    ''' </summary>
    Public Shared Function EXISTE_A_CONEXAO_COM_O_ACCESS() As Boolean
        Dim Caminho_do_access As String = Application.StartupPath & "/MenataSystem.accdb"


        Dim String_de_Conexao As String = "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & Caminho_do_access & "'"

        Dim Conexão As New OleDbConnection
        Dim Comando As New OleDbCommand


        Conexão.ConnectionString = String_de_Conexao
        Try

            Conexão.Open()


            Conexão.Close()
            Return True

        Catch ex As Exception
            Return False
        End Try


    End Function

    ''' <summary>
    ''' Wraps the given full path in single quotes after the ACE OLEDB 12.0 provider; for example
    ''' D:\x.accdb yields Provider='Microsoft.ACE.OLEDB.12.0';Data Source='D:\x.accdb'. The path
    ''' itself is not checked.
    ''' </summary>
    Public Shared Function CRIAR_STRING_DE_CONEXAO(ByVal CaminhoCompleto50 As String) As String


        Dim String_de_Conexao As String = "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & CaminhoCompleto50 & "'"
        Return String_de_Conexao


    End Function

    ''' <summary>
    ''' Builds the same string as CRIAR_STRING_DE_CONEXAO, but for the database file in
    ''' Application.StartupPath, which is the path the other methods here build inline.
    ''' </summary>
    Public Shared Function CRIAR_STRING_DE_CONEXAO_LOCAL() As String


        Dim Caminho_do_access As String = Application.StartupPath & "/MenataSystem.accdb"


        Dim String_de_Conexao As String = "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & Caminho_do_access & "'"
        Return String_de_Conexao


    End Function

    ''' <summary>
    ''' Returns the signature over the value stored under MyNsabi, or the literal Sem Chilcak when
    ''' the database cannot be opened. The check comes first because BUSCAR_NSABIYA_MONO does not
    ''' catch connection errors.
    ''' </summary>
    Public Shared Function O_CHILCAT_TA_EM_DIA_ate_vai_assinar() As String

        If EXISTE_A_CONEXAO_COM_O_ACCESS() = True Then
            ' Passing False selects the MyNsabi row rather than MyNsabiYeto, and CStr turns the
            ' Object column value into text.
            Dim Nsabi As String = CStr(BUSCAR_NSABIYA_MONO(False))
            Dim Assinatura As String = AssinaturaDIgital.ASSINAT_ESTE_TEXTO11(Nsabi, "Menata")
            Return Assinatura
        Else
            Return "Sem Chilcak"
        End If
    End Function

    Public Shared Function ACTUALIZAR_UMA_VARIAVEL_BIG_STRING_DO_SISTEMA(ByVal Nome_da_Variavel50 As String, ByVal Valor50 As Object) As Boolean
        '  Para usar esta funçaõ deves passar na variavel do valor um BigString
        Dim Caminho_do_access As String = Application.StartupPath & "/MenataSystem.accdb"

        Dim SQL13 As String

        Dim Strin_de_Conexao As String = "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & Caminho_do_access & "'"
        Dim Conexão As New OleDbConnection
        Dim Comando As New OleDbCommand
        Dim Leitor As OleDbDataReader
        Dim NumeroDeLinhas As Integer

        Conexão.ConnectionString = Strin_de_Conexao


        Conexão.Open()
        ' The two ? markers are bound by position in the order the parameters are added, not by
        ' name, so Valor must stay first and Nome second.
        SQL13 = "UPDATE VariaveisDeSistema SET Valor = ? WHERE Nome = ?"

        Comando.CommandText = SQL13
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexão
        ' LongVarWChar allows long text values. Concatenating with an empty string turns Valor50
        ' into text and turns Nothing into empty text.
        Comando.Parameters.Add("@Valor", OleDbType.LongVarWChar).Value = "" & Valor50
        Comando.Parameters.AddWithValue("@Nome", If(Nome_da_Variavel50, ""))

        Leitor = Comando.ExecuteReader()

        NumeroDeLinhas = Leitor.RecordsAffected

        Conexão.Close()


        ' Returns True only when exactly one row matched. An unknown Nome gives 0 and a repeated
        ' Nome gives 2 or more, and both are reported as False.
        If NumeroDeLinhas = 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Deletes every row of the named table. The name goes straight into the SQL text, so it must
    ''' be a plain table name. The result is True whenever the DELETE runs without throwing,
    ''' whatever row count was read.
    ''' </summary>
    Public Shared Function ZERRAR_UMA_TABELA(ByVal NomeTabela50 As String) As Boolean
        Dim Caminho_do_access As String = Application.StartupPath & "/MenataSystem.accdb"

        Dim SQL13 As String

        Dim Strin_de_Conexao As String = "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & Caminho_do_access & "'"
        Dim Conexão As New OleDbConnection
        Dim Comando As New OleDbCommand
        Dim Leitor As OleDbDataReader
        Dim NumeroDeLinhas As Integer

        Conexão.ConnectionString = Strin_de_Conexao

        Conexão.Open()
        SQL13 = "DELETE FROM " & NomeTabela50 & ""

        Comando.CommandText = SQL13
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexão

        Leitor = Comando.ExecuteReader()

        NumeroDeLinhas = Leitor.RecordsAffected

        Conexão.Close()

        Return True

    End Function

    Public Shared Function BUSCAR_VALOR_DOUBLE_DO_MOMENTO() As Double
        Dim Caminho_do_access As String = Application.StartupPath & "/MenataSystem.accdb"

        Dim SQL13 As String

        Dim Strin_de_Conexao As String = "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & Caminho_do_access & "'"
        Dim Conexão As New OleDbConnection
        Dim Comando As New OleDbCommand
        Dim Leitor As OleDbDataReader

        Conexão.ConnectionString = Strin_de_Conexao

        Conexão.Open()
        SQL13 = "SELECT DoubleDoMomento FROM VeriaveisDoMomento"

        Comando.CommandText = SQL13
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexão

        Leitor = Comando.ExecuteReader()

        ' Only the first row of VeriaveisDoMomento is read. If the table is empty, Read returns
        ' False and GetDouble throws; a column that is not a Double also throws.
        Leitor.Read()

        BUSCAR_VALOR_DOUBLE_DO_MOMENTO = Leitor.GetDouble(0)

        Conexão.Close()


    End Function

    Public Shared Function CONTAR_REGISTOS_EMUMA_TABELA(ByVal NomeTabela50 As String) As Integer
        Dim Caminho_do_access As String = Application.StartupPath & "/MenataSystem.accdb"

        Dim SQL13 As String

        Dim Strin_de_Conexao As String = "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & Caminho_do_access & "'"
        Dim Conexão As New OleDbConnection
        Dim Comando As New OleDbCommand
        Dim Leitor As OleDbDataReader

        Conexão.ConnectionString = Strin_de_Conexao

        Conexão.Open()
        ' count(*) always returns exactly one row, so a single Read is enough, and CInt converts
        ' the provider's numeric result.
        SQL13 = "SELECT count(*) FROM " & NomeTabela50 & ""

        Comando.CommandText = SQL13
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexão

        Leitor = Comando.ExecuteReader()

        Leitor.Read()

        CONTAR_REGISTOS_EMUMA_TABELA = CInt(Leitor(0))

        Conexão.Close()

    End Function


    Public Shared Function BUSCAR_CAMINHO_DO_SERVIDOR() As String
        Dim Camino_Servidor As String = ""
        Dim Servidor30 = BUSCAR_VALOR_DE_UMA_VARIAVEL_DO_SISTEMA("Servidor")
        ' A stored value of Local maps to Moduloteste.Pasta_Servidora_padrao, and Aqui or Raíz
        ' both map to Moduloteste.Pasta_Servidora_Aqui. Any other value is returned unchanged as
        ' the path itself.
        Select Case Servidor30
            Case "Local"
                Camino_Servidor = Moduloteste.Pasta_Servidora_padrao
            Case "Aqui", "Raíz"
                Camino_Servidor = Moduloteste.Pasta_Servidora_Aqui
            Case Else
                Camino_Servidor = Servidor30
        End Select
        Return Camino_Servidor
    End Function


    Public Shared Function BUSCAR_NSABIYA_MONO(ByVal E_a_Publica50 As Boolean) As Object
        Dim Caminho_do_access As String = Application.StartupPath & "/MenataSystem.accdb"

        Dim SQL13 As String

        Dim Strin_de_Conexao As String = "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & Caminho_do_access & "'"
        Dim Conexão As New OleDbConnection
        Dim Comando As New OleDbCommand
        Dim Leitor As OleDbDataReader

        Conexão.ConnectionString = Strin_de_Conexao

        Conexão.Open()
        Dim Nome_da_Variavel50 As String = "MyNsabi"
        ' False reads the MyNsabi row and True reads MyNsabiYeto. The chosen name is a literal
        ' placed into the query text.
        If E_a_Publica50 = True Then Nome_da_Variavel50 = "MyNsabiYeto"
        SQL13 = "SELECT Valor FROM VariaveisDeSistema WHERE Nome = '" & Nome_da_Variavel50 & "'"

        Comando.CommandText = SQL13
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexão

        Leitor = Comando.ExecuteReader()

        Leitor.Read()

        ' Returns the raw Object from the first matching row. With no matching row, Read returns
        ' False and reading column 0 throws.
        BUSCAR_NSABIYA_MONO = Leitor(0)

        Conexão.Close()
    End Function

End Class
