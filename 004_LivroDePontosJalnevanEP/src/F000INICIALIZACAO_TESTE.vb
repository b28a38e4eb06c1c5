''' <summary>
''' A borderless splash form that moves a progress bar forward on each timer tick and, after 100
''' ticks, checks whether the local database connection can be opened. If it opens, the test login
''' form is shown modally, with the "Servidor" system variable in its footer. If it does not,
''' Frm100Bnaco is shown instead. The load handler has to build the connection string before the
''' check runs.
''' </summary>
Public Class F000INICIALIZACAO_TESTE
    ''' <summary>
    ''' Counts timer ticks and is copied into the progress bar. It also drives the 100-tick cutoff.
    ''' </summary>
    Dim Total80 As Integer = 0
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Total80 += 1
        barraDeProgresso.Value = Total80
        If Total80 >= 100 Then
            ' The timer is stopped first because ShowDialog runs a message loop. Otherwise later
            ' ticks would re-enter this branch while the dialog is open.
            Timer1.Enabled = False
            If O_BANCO_DE_DADOS_ESTA_DISPONIVEL() = True Then
                Dim F0 As New LivroDePontosJalnevanEP.F000LOGIN_TESTE
                F0.rodapeCaminhoDoServidor.Text = LivroDePontosJalnevanEP.Aplicacao.BUSCAR_VALOR_DE_UMA_VARIAVEL_DO_SISTEMA1("Servidor")
                F0.rodapeEhTintegrado.Text = "False"
                Me.Visible = False
                Me.ShowInTaskbar = False
                Me.Hide()
                F0.ShowInTaskbar = True
                F0.ShowDialog()
                ' This runs only after the modal dialog closes, and then it ends the splash.
                Me.Close()
            Else
                Dim F0 As New LivroDePontosJalnevanEP.Frm100Bnaco

                Me.Visible = False
                Me.ShowInTaskbar = False
                Me.Hide()
                F0.ShowInTaskbar = True
                F0.ShowDialog()
                Me.Close()
            End If

        End If
    End Sub

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This has to come first, because the timer's availability check opens the connection
        ' string set here.
        INICIAR_LOCALMENTE()

        FormBorderStyle = Windows.Forms.FormBorderStyle.None
        barraDeProgresso.Value = 0
    End Sub

    Private Sub panelPrincipal_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles panelPrincipal.Paint

    End Sub

    Private Sub textoStringDeConexao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
