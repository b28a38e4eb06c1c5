' Records a contact with a client. The save handler reads the channel, comment, client code, type,
' interval, date and current user name, and passes them to Relacionamento.ADICIONAR1. It then
' closes the form only when that call returns non-empty text. Loading the form pre-fills the
' interval that saving later parses.
Imports Lanrobex
Public Class FrmClienteContactos

    Private Sub Panel4_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Panel4.Paint

    End Sub

    Private Sub legendaValor_Click(sender As Object, e As System.EventArgs)

    End Sub

    Private Sub botaoGravar2_Click(sender As Object, e As System.EventArgs) Handles botaoGravar2.Click

        Dim canal = (comboCanal.Text)
        Dim motivo = (textoComentario.Text)
        Dim Idd = (rodapeCodigoCliente.Text)
        Dim tipoX = (comboTipo.Text)
        ' CInt and CDate on the next lines throw if the interval or date text cannot be converted,
        ' so nothing is saved.
        Dim Dias As Integer = CInt(rodapeIntervalo.Text)
        Dim GeradoPor_EU2 = (EU2.USER_NAME)
        Dim Dataa As Date = CDate(textoDataConversa.Text)


        Dim instancia As New Relacionamento(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim Resultado = instancia.ADICIONAR1(Idd, tipoX, canal, GeradoPor_EU2, motivo, Dataa, Dias)

        ' An empty result keeps the form open without a message. Any non-empty result counts as
        ' success.
        If UCase(Resultado) = "" Then

        Else
            Dim mensagemRxc = ("Conversa registada com sucesso!")
            MessageBox.Show(mensagemRxc, programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        End If


    End Sub



    Private Sub FrmClienteContactos_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' This is the default day interval that botaoGravar2_Click converts with CInt.
        rodapeIntervalo.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.Tempo_ContactoAoCliente
    End Sub

    Private Sub Label2_Click(sender As Object, e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub botaoCancelar2_Click(sender As System.Object, e As System.EventArgs) Handles botaoCancelar2.Click
        Me.Close()
    End Sub
End Class
