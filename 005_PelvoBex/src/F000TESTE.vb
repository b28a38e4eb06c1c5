''' <summary>
''' Reads the "Servidor" system variable, hides this form and shows the login form modally, with
''' that path written into the login form's footer.
''' </summary>
Public Class F000TESTE

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim caminho = LivroDePontosJalnevanEP.Aplicacao.BUSCAR_VALOR_DE_UMA_VARIAVEL_DO_SISTEMA1("Servidor")
       
        Dim F3 As New LivroDePontosJalnevanEP.F000LOGIN

        Me.Visible = False
        Me.ShowInTaskbar = False
        Me.Hide()


        F3.rodapeCaminhoDoServidor.Text = caminho



        F3.ShowInTaskbar = True
        ' ShowDialog blocks until the login form closes. This form then stays hidden but open.
        F3.ShowDialog()


    End Sub

    Private Sub F000TESTE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
