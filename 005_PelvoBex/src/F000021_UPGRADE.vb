' Lets the user choose between updating the installed application and reinstalling it, on a
' borderless form with two selectors. Each selector change calls DEFINIR, which rewrites the
' explanatory label and enables the continue button only while a selector is checked. Continuing
' goes through continuar. The update branch runs the general update dialog with the shared
' connection string, then deletes a local database file, writes two system flags and the version
' preference, and restarts the process. The reinstall branch hides this form and opens the
' first-connection form modally.
Imports System.IO
Imports Lanrobex
Imports Lanrobex.CONTROLADOR_DE_CONEXAO_DA_BASE_DE_DADOS
Imports Lanrobex.ControladorDeData
Imports Lanrobex.ProgramadorSQL

Public Class F000021_UPGRADE
    ''' <summary>
    ''' Built once from the shared connection string that continuar also passes to the update
    ''' dialog. It is used only to store the application version after updating.
    ''' </summary>
    Dim dd1 As New ProcuradorDePreferencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private Sub continuar()
        ' Exactly one selector must be checked. If both are checked, or neither, the code falls
        ' through to the validation message.
        If selectorActualizar.Checked = True And selectorReinstalar.Checked = False Then
            Dim x00 As New Torvalor.UniversalForms.FrmUpDateGeral

            x00.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
            ' ShowDialog blocks, so the file deletion, flag writes and version save run only after
            ' the update dialog closes, whatever it returned.
            x00.ShowDialog()

            Dim nf As New FileInfo(Application.StartupPath + "/jalnevan.accdb")
            ' The file sits beside the executable and is deleted only if present, so a missing
            ' file needs no handling.
            If nf.Exists Then
                nf.Delete()
            End If

            Dim s7 As Boolean = Aplicacao.ACTUALIZAR_UMA_VARIAVEL_STRING_DO_SISTEMA("PrimeiraVez", "Não")
            Dim llll As Boolean = Aplicacao.ACTUALIZAR_UMA_VARIAVEL_STRING_DO_SISTEMA("IamProgramingNow", "Não")


            Dim VERSAO_DO_APP As String = programador.VersaoDoAplicativoTEXTO
            ' If saving the version fails, the user only sees a message, and the restart below
            ' still happens.
            Dim RESULTADO_DO_PROCEDIMENTO As Boolean = dd1.ACTUALIZAR_PREFERENCIA_STRING("JALNEVAN_Versao", VERSAO_DO_APP)
            If RESULTADO_DO_PROCEDIMENTO = False Then
                MessageBox.Show("Falha ao gravar os dados sobre a versão do APP")
            End If

            Dim ManterOuNaoManter As String = ""
            MessageBox.Show("A APLICAÇÃO SERÁ REINICIADA...", "JALNEVAN/Instalação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Under Mono, Application.Restart ends only the innermost ShowDialog loop: End ends this process.
            Application.Restart()
            End
        Else
            If selectorReinstalar.Checked = True And selectorActualizar.Checked = False Then
                Dim F As New F000PrimeiraCONEXAO
                ' The form stays hidden and out of the taskbar while the first-connection form is
                ' open, and it is not shown again when that form closes.
                Visible = False
                ShowInTaskbar = False

                F.ShowDialog()
            Else
                MessageBox.Show("POR FAVOR SELECCIONE UMA OPÇÃO!", "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If


    End Sub

    ''' <summary>
    ''' Rebuilds the label from the current selector state. Both CheckedChanged handlers call it, so
    ''' it also runs when a selector becomes unchecked. Update wins if both are checked. With
    ''' neither checked, the default text shows in black and Button3 is disabled.
    ''' </summary>
    Private Sub DEFINIR()
        Dim HEADER As String = "Esta opção permite manter os dados encontrados!"
        Dim DESCRICAO1 As String = "Esta opção permite manter os dados encontrados!"
        Dim DESCRICAO2 As String = "Esta opção permite manter os dados encontrados!"
        Dim cor As Color
        Dim cor2 As Color
        If selectorActualizar.Checked = True Then
            HEADER = "********** OPTOU POR ACTUALIZAÇÃO**********"
            DESCRICAO1 = "Esta opção permite actualizar a aplicação e manter toos dados!"
            DESCRICAO2 = ""
            cor = Color.Blue
            cor2 = Color.White
            Button3.Enabled = True
        Else
            If selectorReinstalar.Checked = True Then
                HEADER = "********** OPTOU POR UMA NOVA INSTALAÇÃO **********"
                DESCRICAO1 = "Esta opção permite apagar os dados encontrados e fazer nova instalacao!"
                DESCRICAO2 = ""
                cor = Color.Red
                cor2 = Color.White
                Button3.Enabled = True
            Else
                cor = Color.Black
                cor2 = Color.White
                Button3.Enabled = False
            End If
        End If

        ' The header is followed by a blank line and then two description lines. DESCRICAO2 is
        ' empty in both chosen branches, so the last line is blank.
        Label2.Text = (HEADER + vbCrLf + vbCrLf + DESCRICAO1 + vbCrLf + DESCRICAO2)
        Label2.ForeColor = cor
        Label2.BackColor = cor2
    End Sub
    Private Sub MENSAGEM_DE_AJUDA()

        Dim A1 As String = "- Actualizar: irá instalar a nova versão e manter os dados!"
        Dim A2 As String = "- Actualizar: irá instalar a nova versão e manter os dados!"
        Dim A3 As String = A1 + vbCrLf + A2

        MessageBox.Show(A3, "JALNEVAN/Instalação", MessageBoxButtons.OK, MessageBoxIcon.Question)
    End Sub
    ''' <summary>
    ''' Button3 starts disabled until a selector change runs DEFINIR, so continuar cannot run before
    ''' a choice is made.
    ''' </summary>
    Private Sub F000021_UPGRADE_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Button3.Enabled = False

    End Sub

    Private Sub selectorReinstalar_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles selectorReinstalar.CheckedChanged
        DEFINIR()
    End Sub

    Private Sub selectorActualizar_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles selectorActualizar.CheckedChanged
        DEFINIR()
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        continuar()
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        MENSAGEM_DE_AJUDA()
    End Sub

    Private Sub botaoNovo_Click(sender As System.Object, e As System.EventArgs) Handles botaoNovo.Click
        ' Only Yes exits; No leaves the form open.
        If MessageBox.Show("Tem certeza de que deseja cancelar a instalação?", "ANGOGESTÃO/Validação de dados!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) _
            = Windows.Forms.DialogResult.Yes Then
            ' Under Mono, Application.Exit ends only the innermost ShowDialog loop: End ends the process.
            Application.Exit()
            End
        End If
    End Sub
End Class
