''' <summary>
''' Asks for a code and records the outcome in Estado_De_autorizacao_do_programador as "SIM", "NÃO"
''' or "CANCELAR". Pressing Enter in the text box and clicking the continue button both run
''' FAZER_LOGIN, which closes the form on "SIM" or "CANCELAR" and keeps it open after any other
''' entry.
''' </summary>
Public Class FrmLoginProgramador23

    Private Sub botaoCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoCancelar.Click

        Estado_De_autorizacao_do_programador = "CANCELAR"

        Me.Close()

    End Sub
    Private Sub FAZER_LOGIN()

        ' Upper-casing makes the match case-insensitive, so "eu" also authorizes and typing
        ' "cancelar" acts like the cancel button.
        Select Case UCase(TextBox1.Text)
            Case "CANCELAR"

                Estado_De_autorizacao_do_programador = "CANCELAR"

                legendaSenhaErrada.Visible = False
                Me.Close()

            Case "EU"

                Estado_De_autorizacao_do_programador = "SIM"

                legendaSenhaErrada.Visible = False
                Me.Close()


            ' Any other entry, empty included, records "NÃO", clears the box and leaves the form
            ' open for another try.
            Case Else

                Estado_De_autorizacao_do_programador = "NÃO"
                TextBox1.Text = ""


                legendaSenhaErrada.Visible = True


        End Select

    End Sub

    Private Sub FrmLoginProgramador23_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        TextBox1.Text = ""
        TextBox1.Focus()

    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress

        If e.KeyChar = ChrW(Keys.Enter) Then
            FAZER_LOGIN()
        End If

    End Sub
    Private Sub botaoContinuar_Click(sender As Object, e As System.EventArgs) Handles botaoContinuar.Click
        FAZER_LOGIN()
    End Sub
End Class
