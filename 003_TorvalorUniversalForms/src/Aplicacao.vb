' Reads and writes named text values in the VariaveisDeSistema table of MenataSystem.accdb, which
' sits in the startup folder, opening and closing its own connection on each call. CodigoDoMomento
' is one such value, and the forms use it to hand a result back to their caller: a dialog writes
' it and the caller reads it afterwards.
Imports System.Data.OleDb

''' <summary>
''' The system variables that 003's forms and 006's Lanrobex.Aplicacao (which inherits this class)
''' share. Each call opens its own connection to MenataSystem.accdb in the application's startup
''' folder.
''' </summary>
Public Class Aplicacao

    Public Shared Function ACTUALIZAR_UMA_VARIAVEL_STRING_DO_SISTEMA(ByVal Nome_da_Variavel50 As String, ByVal Valor50 As String) As Boolean
        ' The database is looked for beside the executable, so moving the program means moving the
        ' file with it.
        Dim Caminho_do_access As String = Application.StartupPath & "/MenataSystem.accdb"

        Dim SQL13 As String

        Dim Strin_de_Conexao As String = "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & Caminho_do_access & "'"
        Dim Conexão As New OleDbConnection
        Dim Comando As New OleDbCommand
        Dim Leitor As OleDbDataReader
        Dim NumeroDeLinhas As Integer

        Conexão.ConnectionString = Strin_de_Conexao

        Conexão.Open()
        SQL13 = "UPDATE VariaveisDeSistema SET Valor = ? WHERE Nome = ?"

        Comando.CommandText = SQL13
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexão
        ' OleDb binds the ? markers by position, not by name, so Valor must be added before Nome
        ' to match the SQL order; Nothing is sent as "".
        Comando.Parameters.AddWithValue("@Valor", If(Valor50, ""))
        Comando.Parameters.AddWithValue("@Nome", If(Nome_da_Variavel50, ""))

        Leitor = Comando.ExecuteReader()

        ' The UPDATE never inserts: an unknown name changes 0 rows and gives False, and two rows
        ' sharing a name give 2, also False.
        NumeroDeLinhas = Leitor.RecordsAffected

        Conexão.Close()


        If NumeroDeLinhas = 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' The forms shown store a new category's name here, or "SAIR" when the out-of-date message
    ''' closes.
    ''' </summary>
    Public Shared Function ACTUALIZAR_CODIGO_DO_MOMENTO(ByVal Valor50 As String) As Boolean

        Return ACTUALIZAR_UMA_VARIAVEL_STRING_DO_SISTEMA("CodigoDoMomento", Valor50)
    End Function

    Public Shared Function BUSCAR_VALOR_DE_UMA_VARIAVEL_DO_SISTEMA(ByVal Nome_da_Variavel50 As String) As String
        Dim Caminho_do_access As String = Application.StartupPath & "/MenataSystem.accdb"

        Dim SQL13 As String

        Dim Strin_de_Conexao As String = "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & Caminho_do_access & "'"
        Dim Conexão As New OleDbConnection
        Dim Comando As New OleDbCommand
        Dim Leitor As OleDbDataReader

        Dim Resposta As String

        Conexão.ConnectionString = Strin_de_Conexao

        Conexão.Open()
        SQL13 = "SELECT Valor FROM VariaveisDeSistema WHERE Nome = ?"

        Comando.CommandText = SQL13
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexão
        Comando.Parameters.AddWithValue("@Nome", If(Nome_da_Variavel50, ""))

        Leitor = Comando.ExecuteReader()

        Leitor.Read()

        ' This reads the first matching row only; with no matching row or a null Valor, GetString
        ' throws instead of returning.
        Resposta = Leitor.GetString(0)

        Conexão.Close()

        Return Resposta
    End Function

    Public Shared Function BUSCAR_CODIGO_DO_MOMENTO() As String

        Return BUSCAR_VALOR_DE_UMA_VARIAVEL_DO_SISTEMA("CodigoDoMomento")

    End Function

End Class
