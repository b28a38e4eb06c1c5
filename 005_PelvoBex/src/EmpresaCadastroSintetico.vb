' Adds a company row to the Empresa table through OleDb, giving it a code one higher than the
' current maximum. ADICIONAR_EMPRESA_SINTETICAMENTE first calls BUSCAR_NOVA_NUMERACAO, which uses
' its own connection. It then opens a second connection for the INSERT. Both use the connection
' string in VARIAVEIS_DE_CONEXAO.dalbenia. Text fields are bound as positional parameters, while
' the code, capital and date are written straight into the SQL text.
Imports System.Data.OleDb
Imports System.Windows.Forms

Public Class EmpresaCadastroSintetico
    ''' <summary>
    ''' Reads MAX(CodigoEmpresa) and returns it plus one, so a current maximum of 7 yields 8.
    ''' </summary>
    Private Shared Function BUSCAR_NOVA_NUMERACAO() As Integer
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Dim Linha_de_Comando_Sql As String
        Conexao.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Conexao.Open()

        Linha_de_Comando_Sql = "SELECT MAX(CodigoEmpresa) FROM Empresa"

        Comando.CommandText = Linha_de_Comando_Sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao

        Dim Resultado2 As OleDbDataReader = Comando.ExecuteReader

        Resultado2.Read()
        Dim codigo_bancario As Integer
        ' On an empty table MAX returns NULL, so GetInt32 throws and the catch uses 0, which makes
        ' the first code 1.
        Try
            codigo_bancario = Resultado2.GetInt32(0)
        Catch
            codigo_bancario = 0
        End Try

        Conexao.Close()
        Return codigo_bancario + 1
    End Function

    Public Shared Sub ADICIONAR_EMPRESA_SINTETICAMENTE(ByVal Designacao50 As String, ByVal Tipo50 As String, ByVal Tamanho50 As String, ByVal Capital_Social50 As Double, ByVal Numero_Contribuinte50 As String, ByVal Senha_do_Admin50 As String)

        ' The new code is fetched before the insert connection opens.
        Dim Nova_Numeracao As Integer = BUSCAR_NOVA_NUMERACAO()

        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Dim Linha_de_Comando_Sql As String
        Dim Campos_Da_Tabela As String
        Dim Valores_dos_Campos_da_Tabela As String
        Dim Valores_dos_Campos_da_Tabela1 As String
        Dim Valores_dos_Campos_da_Tabela2 As String

        Conexao.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Conexao.Open()

        Campos_Da_Tabela = "CodigoEmpresa, Designacao, Tipo, Tamanho, CapitalSocial, NumeroContribuinte, DataRegisto, UsarUsuarioAdmin, SenhaDoAdmin"

        ' OleDb binds "?" markers by position, not by name, so the five AddWithValue calls below
        ' must stay in marker order: Designacao, Tipo, Tamanho, NumeroContribuinte, SenhaDoAdmin.
        Valores_dos_Campos_da_Tabela1 = "'" & Nova_Numeracao & "', ?, ?, ?,"
        ' Capital and today's date become text through the current culture's default conversion
        ' and are quoted into the SQL; UsarUsuarioAdmin is always set to True.
        Valores_dos_Campos_da_Tabela2 = "'" & Capital_Social50 & "', ?, '" & Now.Date & "', True, ?"
        Valores_dos_Campos_da_Tabela = Valores_dos_Campos_da_Tabela1 & Valores_dos_Campos_da_Tabela2

        Linha_de_Comando_Sql = "INSERT INTO Empresa (" & Campos_Da_Tabela & ") VALUES (" & Valores_dos_Campos_da_Tabela & ")"

        Comando.CommandText = Linha_de_Comando_Sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ' Nothing arguments are stored as empty strings rather than as NULL.
        Comando.Parameters.AddWithValue("?", If(Designacao50, String.Empty))
        Comando.Parameters.AddWithValue("?", If(Tipo50, String.Empty))
        Comando.Parameters.AddWithValue("?", If(Tamanho50, String.Empty))
        Comando.Parameters.AddWithValue("?", If(Numero_Contribuinte50, String.Empty))
        Comando.Parameters.AddWithValue("?", If(Senha_do_Admin50, String.Empty))
        Dim Resultado As OleDbDataReader = Comando.ExecuteReader
        ' The success message appears only if ExecuteReader returns without throwing.
        MessageBox.Show("ADICIONADA COM SUCESSO")
        Conexao.Close()
    End Sub

End Class
