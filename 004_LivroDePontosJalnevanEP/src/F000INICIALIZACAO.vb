' A splash form runs local startup on load, then advances a progress bar one step per timer tick.
' At 100 ticks it opens the login form if the database is available, or the network connection
' form otherwise, and closes itself once that modal form returns.
Imports LivroDePontosJalnevanEP

Public Class F000INICIALIZACAO

    ''' <summary>
    ''' Ticks counted so far, used directly as the progress bar value.
    ''' </summary>
    Dim Total80 As Integer = 0

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick

        Total80 = Total80 + 1

        barraDeProgresso.Value = Total80

        If Total80 >= 100 Then

            ' Stopping the timer first matters because ShowDialog keeps processing messages, so
            ' further ticks could push the value past 100.
            Timer1.Enabled = False

            If InicializacaoLocal.O_BANCO_DE_DADOS_ESTA_DISPONIVEL() = True Then
                ' ABRIR NORMAL
                Dim F0 As New F000LOGIN()
                F0.rodapeCaminhoDoServidor.Text = PastaDoServidorLocal
                F0.rodapeEhTintegrado.Text = "False"

                Me.Visible = False
                Me.ShowInTaskbar = False
                Me.Hide()

                F0.ShowInTaskbar = True
                ' Blocks until the login form closes; only then does this splash close.
                F0.ShowDialog()
                Me.Close()
            Else
                ' CONECTANDO À REDE
                Dim F0 As New Frm100Bnaco()

                Me.Visible = False
                Me.ShowInTaskbar = False

                Me.Hide()
                F0.ShowInTaskbar = True
                F0.ShowDialog()
                Me.Close()
            End If
        End If
    End Sub

    Private Sub Form2_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        InicializacaoLocal.INICIAR_LOCALMENTE()
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None

        barraDeProgresso.Value = 0

    End Sub

    Private Sub panelPrincipal_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles panelPrincipal.Paint

    End Sub

    Private Sub textoStringDeConexao_Click(sender As System.Object, e As System.EventArgs)

    End Sub

End Class
