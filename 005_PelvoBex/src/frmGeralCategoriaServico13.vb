Imports Lanrobex

''' <summary>
''' One service category: rodapeCodigoCategoria holds "Novo" to add one, or the code of the category to
''' change. On saving, the category's name and code are left in String_do_momento and
''' Codigo_do_momento for the caller to select it.
''' </summary>
Public Class frmGeralCategoriaServico13

    Private Function CATEGORIAS() As CategoriaServico
        Return New CategoriaServico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    End Function

    Private Sub frmGeralCategoriaServico13_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If rodapeCodigoCategoria.Text = "Novo" Then Exit Sub
        Dim C = CATEGORIAS().BUSCAR_UMA_CATEGORIA_POR_CODIGO(rodapeCodigoCategoria.Text)
        textoDesignacao.Text = C.Designacao
        textoComentario.Text = C.Comentario
    End Sub

    Private Sub botaoGuardar_Click(sender As Object, e As EventArgs) Handles botaoGuardar.Click
        If textoDesignacao.Text.Trim = "" Then
            MessageBox.Show("Indique a designação da categoria.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim Codigo As String = rodapeCodigoCategoria.Text
        If Codigo = "Novo" Then
            Codigo = CATEGORIAS().ADICIONAR1(textoDesignacao.Text.Trim, textoComentario.Text)
        Else
            CATEGORIAS().ACTUALIZAR1(Codigo, textoDesignacao.Text.Trim, textoComentario.Text)
        End If
        Codigo_do_momento = Codigo
        String_do_momento = textoDesignacao.Text.Trim
        Me.Close()
    End Sub
End Class
