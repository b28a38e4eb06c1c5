' One form both creates and edits a bus category, and which it does depends on whether the footer
' code is the literal "Novo". Load fills the fields only when editing. Save uses the same test to
' choose ADICIONAR1 or ACTUALIZAR1, so the footer must be set before the form loads.
Imports Lanrobex

''' <summary>
''' Adds (rodapeCodigoCategoria "Novo") or edits (its code) a category of the travel agency's
''' buses: its name, kind of transport and a comment.
''' </summary>
Public Class F09CategoriaCarro777

    ''' <summary>
    ''' Each call builds a new CategoriaAutocarro from the shared connection string, and the form
    ''' keeps no instance between calls.
    ''' </summary>
    Private Function CATEGORIAS() As CategoriaAutocarro
        Return New CategoriaAutocarro(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    End Function

    Private Sub F09CategoriaCarro777_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If rodapeCodigoCategoria.Text <> "Novo" Then
            Dim Categoria = CATEGORIAS().BUSCAR_UMA_CATEGORIA_POR_CODIGO(rodapeCodigoCategoria.Text)
            textoDesignacao.Text = Categoria.Designacao
            comboTipoDeTransporte.Text = Categoria.TipoDeTransporte
            textoComentario.Text = Categoria.Comentario
        End If
    End Sub

    Private Sub botaoGuardar_Click(sender As Object, e As EventArgs) Handles botaoGuardar.Click
        ' A blank designation stops the save before any database call. Only the name is trimmed,
        ' while the type and comment are stored as typed.
        If textoDesignacao.Text.Trim = "" Then
            MessageBox.Show("Indique a designação.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If rodapeCodigoCategoria.Text = "Novo" Then
            CATEGORIAS().ADICIONAR1(textoDesignacao.Text.Trim, comboTipoDeTransporte.Text, textoComentario.Text)
        Else
            CATEGORIAS().ACTUALIZAR1(rodapeCodigoCategoria.Text, textoDesignacao.Text.Trim, comboTipoDeTransporte.Text, textoComentario.Text)
        End If
        Close()
    End Sub

    Private Sub botaoCancelar_Click(sender As Object, e As EventArgs) Handles botaoCancelar.Click
        Close()
    End Sub
End Class
