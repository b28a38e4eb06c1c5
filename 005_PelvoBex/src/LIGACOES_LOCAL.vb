''' <summary>
''' Keeps one shared OleDb connection to an Access database whose file path comes from a loaded
''' configuration. Abrir and Fechar only open or close it when its current state allows, and
''' otherwise show a message box instead of throwing.
''' </summary>
Module LIGACOES_LOCAL

    Public Ligacao As OleDb.OleDbConnection
    Public StConexaoAuxiliar As String

    ''' <summary>
    ''' Must run before Abrir, Fechar or Estado, which all use Ligacao. It also stores the loaded
    ''' configuration in Dalbenia for other modules.
    ''' </summary>
    Public Sub INICIALIZAR()
        Ligacao = New OleDb.OleDbConnection

        Dim XRRS As New Lanrobex.ApppConfig
        Dim minhaS As String
        Dim C80 As OleDb.OleDbConnection


        Dim xc As New Lanrobex.ApppConfig

        xc = XRRS.CRIAR_VARIAVEIS_DE_CONEXAO


        minhaS = xc.Caminho_Completo_do_Banco

        C80 = New OleDb.OleDbConnection
        ' The ACE OLE DB provider reads Access files, and the single quotes around the path keep
        ' folder names with spaces intact.
        C80.ConnectionString = "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & minhaS + "'"
        Dalbenia = xc
        Ligacao = C80
        StConexaoAuxiliar = C80.ConnectionString

    End Sub


    Public Sub Abrir()
        If Ligacao.State = ConnectionState.Closed Then
            Ligacao.Open()
        Else
            MessageBox.Show("A conexão já está aberta" & vbNewLine & "Será encerrada e reaberta")
        End If
    End Sub
    Public Sub Fechar()
        If Ligacao.State = ConnectionState.Open Then
            Ligacao.Close()
        Else
            MessageBox.Show("Não pode fechar a conexão. Porque já está fechada.")
        End If
    End Sub

    Public Function Estado() As Boolean
        ' CBool turns the ConnectionState value into a flag, and Closed is 0, so only a closed
        ' connection gives False. Open, Connecting and the other states all give True.
        Return CBool(Ligacao.State)
    End Function


    Public Function USCAR_STRING_DE_CONEXAO_LOCAL() As String


        ' This path is fixed to the executable's folder and ignores the configuration loaded by
        ' INICIALIZAR, so it can point to a different database file.
        Dim Cam As String = Application.StartupPath & "/TorvalorSystem.accdb"

        Return "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & Cam & "'"

    End Function
End Module
