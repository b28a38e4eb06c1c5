''' <summary>
''' Handles the setup screen: the button click picks an installation type from the combo box and
''' asks AplicacaoRemota to build the data structure, while A_CONEXAO_COM_O_BANCO_ESTA_BOA tests
''' whether the database can be opened under a given server folder.
''' </summary>
Public Class F000_AplicacaoConfiguracao

    ''' <summary>
    ''' All three options build the same structure under the fixed root. An empty selection shows
    ''' the message.
    ''' </summary>
    Private Sub botaoConfiguracao_Click(sender As Object, e As EventArgs) Handles botaoConfiguracao.Click

        'COMO SERVIDOR

        If comboEstacao.Text = "Aplicação Servidor" Or comboEstacao.Text = "Local" Then

            Dim Servidor As New AplicacaoRemota
            Servidor.CRIAR_EXTRUTURA_DE_DADOS_NO_SERVIDOR()

        ElseIf comboEstacao.Text = "Aplicação Cliente" Then

            Dim Cliente As New AplicacaoRemota
            Cliente.CRIAR_EXTRUTURA_DE_DADOS_NO_SERVIDOR()

        Else

            ' Any text other than the three listed options, not only an empty one, lands here.
            MessageBox.Show("Informe correctamente o tipo de instalação!")

        End If


    End Sub

    'LENDO O SERVIDOR

    Public Function A_CONEXAO_COM_O_BANCO_ESTA_BOA(ByVal Pasta_Servidora50 As String) As Boolean

        Try

            Dim Nome_Do_Banco = "PelvoBex.accdb"
            Dim Pasta_Servidora As String = Pasta_Servidora50
            ' Forward slashes are appended to the given folder, so "C:\Srv" becomes
            ' "C:\Srv/Dados/Bancos/PelvoBex.accdb".
            Dim Caminho_Completo_Do_Servidor As String = (Pasta_Servidora & "/Dados/Bancos/" & Nome_Do_Banco)

            Dim Conexao As New OleDb.OleDbConnection
            Dim Comando As New OleDb.OleDbCommand

            Conexao.ConnectionString = "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & Caminho_Completo_Do_Servidor & "'"
            ' Opening and immediately closing only proves the file and the ACE provider are
            ' reachable; no connection is kept.
            Conexao.Open()
            Conexao.Close()

            Return True

        Catch ex As Exception
            ' Any failure yields False, and the exception details are discarded.
            Return False
        End Try

    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

    End Sub

End Class
