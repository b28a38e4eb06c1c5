''' <summary>
''' The dialog that adds a product super category (the top of three levels). The caller fills the
''' footer labels (connection string, "Novo") before showing it; the name added is left in
''' Aplicacao's CodigoDoMomento for the caller to select.
''' </summary>
Public Class F02SuperCategoriaProdutoN3

    Private Function EXISTE_DUPLICIDADE() As Boolean
        Dim Categ As New ProdutoSuperCategoria22(rodapeStringDeConexao.Text)
        Dim JaExiste As Boolean = Categ.JA_EXISTE_CATEGORIA_COM_ESTE_NOME(rodapeCodigoSuperCategoria.Text, textoDesignacao.Text)
        textoDesignacao.ForeColor = If(JaExiste, Color.Red, Color.Black)
        legendaNenhumaCategoria.Visible = JaExiste
        Return JaExiste
    End Function

    Private Sub CADASTRAR()
        Dim Designacao50 As String = textoDesignacao.Text
        If Designacao50 = "" Or Designacao50 = " " Then
            MessageBox.Show("Você deve informar o nome da Categoria!")
            textoDesignacao.Focus()
        ElseIf EXISTE_DUPLICIDADE() Then
            MessageBox.Show("A categoria " & UCase(Designacao50) & " já existe no sistema!", "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dim Categ As New ProdutoSuperCategoria22(rodapeStringDeConexao.Text)
            If Categ.ADICIONAR1(Designacao50, "Sem Comentário", selectorEspiracao.Checked).Length > 0 Then
                MessageBox.Show("CATEGORIA ADICIONADA COM SUCESSO!", "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Aplicacao.ACTUALIZAR_CODIGO_DO_MOMENTO(Designacao50)
                Close()
            End If
        End If
    End Sub

    Private Sub botaoGravar_Click(sender As Object, e As EventArgs) Handles botaoGravar.Click
        CADASTRAR()
    End Sub

    Private Sub botaoCancelar_Click(sender As Object, e As EventArgs) Handles botaoCancelar.Click
        Close()
    End Sub

    Private Sub textoDesignacao_TextChanged(sender As Object, e As EventArgs) Handles textoDesignacao.TextChanged
        EXISTE_DUPLICIDADE()
    End Sub

End Class
