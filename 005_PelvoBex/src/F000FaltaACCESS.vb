' Shows on load whether an Access database connection can be made, using Aplicacao's check, and
' tailors the screen to the result: a green success message, or a red warning with an install
' link. Clicking that link explains the next steps, then starts a setup program from the
' Requisitos folder next to the executable. Any error while starting it becomes an error message
' box instead.
Imports System.Windows.Forms.Application
Imports Lanrobex
Public Class F000FaltaACCESS

    Dim Tempo80 As Integer = 10

    Private Sub VERIFICAR()
        Dim Executar As Boolean
        ' In this file the check runs only at load, so the status and link reflect the moment the
        ' form opened, not a later installation.
        Executar = Aplicacao.EXISTE_A_CONEXAO_COM_O_ACCESS()


        ' The install link appears only when the check fails, so INSTALAR_AGORA is reachable only
        ' in that case.
        If Executar = True Then
            botaoInstalarSGBD.Visible = False

        Else
            botaoInstalarSGBD.Visible = True
        End If

        If Executar = True Then
            Label1.Text = "TODOS REQUISITOS FORAM INSTALADOS COM ÊXITO. FECHA ESTA JANELA E INICIE O APLICATIVO"
            Label1.ForeColor = Color.Green
        Else
            Label1.Text = "Existe algum requisito que não foi instalado. Clique em <<Instalar agora>>"
            Label1.ForeColor = Color.Red

        End If

    End Sub


    Private Sub F000FaltaACCESS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With no border the form has no title-bar close button, leaving botaoSair as the visible
        ' way out.
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        VERIFICAR()
    End Sub

    Private Sub botaoSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoSair.Click
        ' Ends the whole application, not just this window.
        ' Under Mono, Application.Exit ends only the innermost ShowDialog loop: End ends the process.
        Application.Exit()
        End
    End Sub

    Private Sub INSTALAR_AGORA()
        Try
            Dim CaminhoDoFicheiroDeInstalacao As String
            Dim Mensagem As String
            Dim Mensagem2 As String
            Dim MensagemDeFinal As String
            Mensagem = "Vamos instalar o requisito que está em falta. Siga as instruções"
            Mensagem2 = "Após a Instalação, feche a aplicação e tente novamente."
            MensagemDeFinal = Mensagem & vbNewLine & vbNewLine & Mensagem2
            ' The message box is modal, so the installer starts only after the user presses OK.
            MessageBox.Show(MensagemDeFinal, "RENLETEC-GESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' Process.Start throws if no file exists at this path, which sends control to the
            ' Catch below.
            CaminhoDoFicheiroDeInstalacao = System.Windows.Forms.Application.StartupPath & "/Requisitos/MicrossoftRunTimeDB.exe"
            Process.Start(CaminhoDoFicheiroDeInstalacao)
        Catch ex As Exception
            Dim Mensagem1 As String
            Dim Mensagem2 As String
            Dim MensagemDeFinal As String
            Mensagem1 = "Não foi possível instalar o requisito!"
            Mensagem2 = "Por favor, contacte o serviço de apoio ao cliente Renletec-Gestão"
            MensagemDeFinal = Mensagem1 & vbNewLine & vbNewLine & Mensagem2
            MessageBox.Show(MensagemDeFinal, "RENLETEC-GESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub botaoAjuda_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles botaoAjuda.LinkClicked
        Dim Mensagem As String
        Mensagem = "Procure ajuda em:" & vbNewLine & "www.angogestao.example"
        MessageBox.Show(Mensagem, "RENLETEC-GESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub botaoInstalarSGBD_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles botaoInstalarSGBD.LinkClicked
        INSTALAR_AGORA()
    End Sub
End Class
