''' <summary>
''' Runs a first-time installation screen as two chained background stages. On load,
''' buscadorDeBaseDeDados makes sure the archive C:\Wimdowsbd\jalnevan.zip exists, downloading it if
''' absent; on success its completion handler calls CONCLUIR_TODA_INSTALACAO, which creates the
''' server and starts trabalhadorEscondido to empty the database and initialise modules. Both
''' completion handlers share ProgressBar1, Label4 and the buttons, switching them between a marquee
''' "working" state, a success state and a failure state. Retry restarts from the download stage
''' only when neither worker is busy, and the finish button removes C:\Wimdowsbd before restarting
''' or exiting the application.
''' </summary>
Public Class FrmInstalacaoPrimeiraVezA0

    ''' <summary>
    ''' Copied into Lanrobex.ServidorJalnevan.CaminhoWindows80 only after server creation succeeds.
    ''' </summary>
    Private SubCaminho80 As String = "System32"

    Private Sub CONCLUIR_TODA_INSTALACAO()
        Dim Empresa = "Vazio"
        ' Runs on the UI thread, since it is called from a RunWorkerCompleted handler. When this
        ' returns False, only a message box is shown and no second stage starts.
        Dim servidor_criado = Instalacao0.CRIAR_SERVIDOR_SEM_BASE_DE_DADOS(Empresa, False)
        If servidor_criado = True Then
            Lanrobex.ServidorJalnevan.CaminhoWindows80 = SubCaminho80
            LIGACOES_LOCAL.INICIALIZAR()
            Dim Con = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
            ' Writes the preference flag with the same connection string that the second stage
            ' reads again on its worker thread.
            Dim iniciado = New Lanrobex.ProcuradorDePreferencias(Con).ACTUALIZAR_PREFERENCIA_booleana("AindaNaoterminamoDeInstalar", True)
            'Continuar
            ProgressBar1.Visible = True
            ProgressBar1.Style = ProgressBarStyle.Marquee
            ProgressBar1.MarqueeAnimationSpeed = 30
            Label4.Text = "PREPARANDO A BASE DE DADOS..."
            Label4.ForeColor = Color.Black

            ' RunWorkerAsync throws if the worker is already running, which is why the retry
            ' handler checks IsBusy first.
            trabalhadorEscondido.RunWorkerAsync()
        Else
            Dim msg = "Falha ao Concluir a Instalação!" &
                vbNewLine & vbNewLine &
                "Possíveis motivos:"
            Dim motivos = vbNewLine &
                "O servidor de BD (jalnevan.zip) não foi encontrado"
            Dim mensagemInicial = msg & motivos
            MessageBox.Show(mensagemInicial, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub


    Private Sub trabalhadorEscondido_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles trabalhadorEscondido.DoWork
        Dim Con = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ' Only the emptying result reaches e.Result. The value from INICIALIZAR_TODOS_MODULOS is
        ' discarded, so it does not affect success or failure. CStr(Now.Date) passes today's date
        ' as a culture-formatted string with no time part.
        Dim esvaziado = Instalacao0.ESVAZIAR_TODA_BD11(Con)
        Dim _2 = Torvalor.LicencaControladorACC.INICIALIZAR_TODOS_MODULOS(Con, CStr(Now.Date))

        e.Result = esvaziado
    End Sub

    Private Sub trabalhadorEscondido_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles trabalhadorEscondido.RunWorkerCompleted
        ProgressBar1.Style = ProgressBarStyle.Blocks
        ' e.Error is tested first because reading e.Result throws when DoWork raised an exception.
        ' AndAlso skips that read in that case.
        If e.Error Is Nothing AndAlso CBool(e.Result) = True Then
            ProgressBar1.Value = 100
            Label4.ForeColor = Color.Green
            Label4.Text = "PROCESSAMENTO CONCLUÍDO!"
            botaoTentarNovamente.Visible = False
            Button1.Visible = False
            botaoConcluirAndfechar.Visible = True
        Else
            ProgressBar1.Value = 0
            Label4.Text = "FALHA NO PROCESSAMENTO!"
            Label4.ForeColor = Color.Red
            ProgressBar1.Visible = False
            botaoTentarNovamente.Visible = True
            Button1.Visible = True
            botaoConcluirAndfechar.Visible = False
        End If
    End Sub

    Private Function BAIXAR_BASE_DE_DADOS() As Boolean
        ' An existing archive returns True at once, with no download and no check of its contents.
        If IO.File.Exists("C:\Wimdowsbd\jalnevan.zip") Then
            Return True
        Else
            If IO.Directory.Exists("C:\Wimdowsbd") = False Then
                ' The parent folder must exist before the download can write to this path.
                IO.Directory.CreateDirectory("C:\Wimdowsbd")
            End If

            Return Instalacao0.BAIXAR_BANCO_DE_DADOS("C:\Wimdowsbd\jalnevan.zip")
        End If
    End Function
    Private Sub buscadorDeBaseDeDados_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles buscadorDeBaseDeDados.RunWorkerCompleted

        ProgressBar1.Style = ProgressBarStyle.Blocks
        ' This check follows the same rule as the second stage: an exception or a False result
        ' both count as failure.
        If e.Error Is Nothing AndAlso CBool(e.Result) = True Then
            ProgressBar1.Value = 100
            Label4.ForeColor = Color.Green
            Label4.Text = "A BD já está disponível. Vamos prosseguir"
            botaoInstalacaoManual2.Visible = False
            ' Chains the second stage directly from this handler.
            CONCLUIR_TODA_INSTALACAO()

        Else
            ProgressBar1.Value = 0
            Label4.Text = "Não foi possível conectar-se com o servidor de BD!"
            Label4.ForeColor = Color.Red
            ProgressBar1.Visible = False
            ' Offers the manual route only when fetching the archive failed.
            botaoInstalacaoManual2.Visible = True
            botaoConcluirAndfechar.Visible = False
            Dim msg = "Falha ao Concluir a Instalação!" &
                vbNewLine & vbNewLine &
                "Possíveis motivos:"
            Dim motivos = vbNewLine &
                "Falha na conexão com a internet!" & vbNewLine & vbNewLine &
                "Pode instalar manualmente se tiver o ficheiro .zip"
            Dim mensagemInicial = msg & motivos
            MessageBox.Show(mensagemInicial, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

    Private Sub INICIAR_BUSCA_PELA_INTERNET()
        ProgressBar1.Visible = True
        ProgressBar1.Style = ProgressBarStyle.Marquee
        ProgressBar1.MarqueeAnimationSpeed = 30
        Label4.Text = "BAIXANDO A BASE DE DADOS..."
        Label4.ForeColor = Color.Black
        ' Starts stage one, whose DoWork calls BAIXAR_BASE_DE_DADOS off the UI thread.
        buscadorDeBaseDeDados.RunWorkerAsync()

    End Sub
    Private Sub FrmInstalacaoPrimeiraVezA0_Load(sender As Object, e As EventArgs) Handles Me.Load
        INICIAR_BUSCA_PELA_INTERNET()
    End Sub

    Private Sub botaoConcluirAndfechar_Click(sender As Object, e As EventArgs) Handles botaoConcluirAndfechar.Click
        ' Recursive delete removes the downloaded archive too, so a later run downloads it again.
        If IO.Directory.Exists("C:\Wimdowsbd") = True Then
            IO.Directory.Delete("C:\Wimdowsbd", True)
        End If
        ' When checked, the application relaunches itself; otherwise it closes.
        If selectorInicarAplicacao.Checked = True Then
            Application.Restart()
        Else
            Application.Exit()
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim msg = "Tem certeza de que deseja CANCELAR a instalação?"
        If MessageBox.Show(msg, "Confirmação de cancelamento!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Application.Exit()
        End If
    End Sub

    Private Sub botaoInstalacaoManual2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles botaoInstalacaoManual2.LinkClicked
        Dim mensagem = "Esta opção serve para instalar a base de dados manualmente" &
            "Certifique-se de que tem disponível o ficheiro JALNEVAN.zip"
        Dim mensagem1 = vbNewLine & vbNewLine &
            "Deseja continuar?"
        Dim mensagemDeConfirmacao = mensagem & mensagem1
        If MessageBox.Show(mensagemDeConfirmacao, "Confirmação de instalação manual", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim InstalacaoManual As New FrmInstalacaoPrimeiraVezAuto1
            ' The footer values "False" and "Vazio" match the arguments CONCLUIR_TODA_INSTALACAO
            ' passes to CRIAR_SERVIDOR_SEM_BASE_DE_DADOS.
            InstalacaoManual.rodapeEhMultiEmpresa.Text = "False"
            InstalacaoManual.rodapeNif.Text = "Vazio"

            ' Modal, so this form waits until the manual installer closes.
            InstalacaoManual.ShowDialog()
        End If
    End Sub

    Private Sub buscadorDeBaseDeDados_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles buscadorDeBaseDeDados.DoWork
        ' Runs on the worker thread, so it must not touch controls; BAIXAR_BASE_DE_DADOS uses only
        ' file and directory calls plus Instalacao0.
        Dim InternetConectada = BAIXAR_BASE_DE_DADOS()

        e.Result = InternetConectada
    End Sub

    Private Sub botaoTentarNovamente_Click(sender As Object, e As EventArgs) Handles botaoTentarNovamente.Click
        ' Ignores clicks while either stage runs, which avoids the exception from a second
        ' RunWorkerAsync call.
        If buscadorDeBaseDeDados.IsBusy OrElse trabalhadorEscondido.IsBusy Then Return
        INICIAR_BUSCA_PELA_INTERNET()
    End Sub
End Class
