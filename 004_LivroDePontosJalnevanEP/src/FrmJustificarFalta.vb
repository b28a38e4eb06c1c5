' Submits a justification for a missed day: the submit button collects the employee code and page
' from the footer labels plus the typed text, passes them to AssinaturaDoLivroDePontos, and shows
' the result.
Imports Lanrobex

Public Class FrmJustificarFalta
    Private Sub JUSTIFICAR()
        Dim codigo, pagina, justificacao As String

        codigo = rodapeCodigoFuncionario.Text
        pagina = rodapePagina.Text
        justificacao = RichTextBox1.Text
        ' A new controller is built on every submission, using the connection string held by
        ' dalbenia.
        Dim CONTROLER As New AssinaturaDoLivroDePontos(dalbenia.String_de_Conexao)   'CLASSE DO CONTROLER DE ASSINAR
        ' Only a True result closes the form; otherwise the form stays open with the typed text
        ' kept, so the user can retry.
        If CONTROLER.SOLICITAR_JUSTIFICACAO00000000000000000000000(codigo, pagina, justificacao) = True Then
            Dim MSG As String
            MSG = "A justificação da falta foi enviada com sucesso!" & vbNewLine & "Aguarde pelo deferimendo do departamento de R. H"
            MessageBox.Show(MSG, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Else
            Dim MSG As String
            MSG = "Não foi possível enviar a solicitação!"
            MessageBox.Show(MSG, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Closes the form without sending anything.
    ''' </summary>
    Private Sub BunifuThinButton21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BunifuThinButton21.Click
        Me.Close()
    End Sub

    Private Sub botaoEntrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoEntrar.Click
        JUSTIFICAR()
    End Sub

    Private Sub FrmJustificarFalta_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
