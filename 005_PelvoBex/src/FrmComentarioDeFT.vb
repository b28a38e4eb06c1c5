' Loads the two comment zones of one sale document into two text boxes and writes the edited texts
' back. The document is keyed by the activity, sale code and proforma flag read from the form's
' footer fields. Loading runs when the form opens; saving runs from the save button and closes the
' form only when the write reports success.
Imports Lanrobex

Public Class FrmComentarioDeFT

    Private Sub CARREGAR_COMENTARIOS()
        Dim objListaDeDetalhes As ComentarioDeFactura
        ' CBool throws InvalidCastException if the footer text is neither a Boolean word nor a
        ' number, so the footer must be filled before the form loads.
        Dim ehProforma As String = CBool(rodapeEhProforma.Text)
        Dim codigoVendaPS = rodapeCodigoVenda.Text
        Dim actividade = rodapeActividade.Text


        objListaDeDetalhes = New ComentarioDeFactura(actividade, codigoVendaPS, CBool(ehProforma))
        textoObservacaoZona1.Text = objListaDeDetalhes.ComentarioZona1
        textoObservacaoZona2.Text = objListaDeDetalhes.ComentarioZona2

    End Sub
    Private Sub ACTUALIZAR_COMENTARIOS()
        Dim objListaDeDetalhes As ComentarioDeFactura
        Dim ehProforma As String = CBool(rodapeEhProforma.Text)
        Dim codigoVendaPS = rodapeCodigoVenda.Text
        Dim actividade = rodapeActividade.Text

        objListaDeDetalhes = New ComentarioDeFactura(actividade, codigoVendaPS, CBool(ehProforma))


        Dim zona1 = textoObservacaoZona1.Text
        Dim zona2 = textoObservacaoZona2.Text

        Dim resultado = objListaDeDetalhes.ACTUALIZAR_COMENTARIO1(actividade, codigoVendaPS, zona1, zona2, CBool(ehProforma))

        If resultado = True Then

            MessageBox.Show("Comentário adicionado com sucesso!", programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Close()
        Else
            MessageBox.Show("Não foi possível gravar o comentário!", programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub botaoGravar_Click(sender As Object, e As EventArgs) Handles botaoGravar.Click
        ACTUALIZAR_COMENTARIOS()
    End Sub

    Private Sub botaoCancelar_Click(sender As Object, e As EventArgs) Handles botaoCancelar.Click
        Close()
    End Sub

    Private Sub FrmComentarioDeFT_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CARREGAR_COMENTARIOS()
    End Sub
End Class
