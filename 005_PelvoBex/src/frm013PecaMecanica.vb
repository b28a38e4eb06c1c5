Imports Lanrobex

''' <summary>
''' One part (material) used in the service documents: rodapeCodigoCategoria holds "Novo" to add one,
''' or the code of the part to change. On saving, the part's name and code are left in
''' String_do_momento and Codigo_do_momento for the caller to select it.
''' </summary>
Public Class frm013PecaMecanica

    Private Function MATERIAIS() As Material
        Return New Material(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    End Function

    Private Sub frm013PecaMecanica_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If rodapeCodigoCategoria.Text = "Novo" Then Exit Sub
        Dim M = MATERIAIS().BUSCAR_UM_MATERIAL(rodapeCodigoCategoria.Text)
        textoDesignacao.Text = M.Designacao
        textoPreco.Text = M.Preco_de_Venda
        textoComentario.Text = M.Comentario
        textoComentario.Enabled = False
        selectorEhNosso.Enabled = False
    End Sub

    Private Sub botaoGuardar_Click(sender As Object, e As EventArgs) Handles botaoGuardar.Click
        If textoDesignacao.Text.Trim = "" OrElse Not IsNumeric(textoPreco.Text) Then
            MessageBox.Show("Indique a designação e o preço de venda.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim Codigo As String = rodapeCodigoCategoria.Text
        If Codigo = "Novo" Then
            Codigo = MATERIAIS().ADICIONAR_MATERIAL1(textoDesignacao.Text.Trim, textoComentario.Text, selectorEhNosso.Checked, CDbl(textoPreco.Text))
        Else
            MATERIAIS().ACTUALIZAR(Codigo, textoDesignacao.Text.Trim, CDbl(textoPreco.Text))
        End If
        Codigo_do_momento = Codigo
        String_do_momento = textoDesignacao.Text.Trim
        Me.Close()
    End Sub
End Class
