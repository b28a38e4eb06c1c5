Imports Lanrobex

''' <summary>
''' First-run step for the company logo (opened by ModuloESTADO before F00EmpresaSimplifica): the
''' chosen picture is saved as Logo.png in the company photo folder; when that file is in use it is
''' saved as Logo2.png and put in place at the next start (F000021_Inicio).
''' </summary>
Public Class F00EmpresaLogoTipoSimplifica

    Private Sub F00EmpresaLogoTipoSimplifica_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Fotografia.CARREGAR_UMA_IMAGEM_DO_COMPUTADOR_no_PICTURE(VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa, "Logo", PictureBox1)
    End Sub

    Private Sub botaoSeleccionar_Click(sender As Object, e As EventArgs) Handles botaoSeleccionar.Click
        OpenFileDialog1.Filter = "Imagem PNG|*.png; *.jpg"
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            PictureBox1.Load(OpenFileDialog1.FileName)
            Dim pp As New Parametros(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            If Fotografia.SALVAR_UMA_IMAGEM_PNG_A_PARTIR_DE_UM_PICTURBOX(PictureBox1, VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa, "Logo") Then
                pp.Desactivar_Exclusao_da_foto_da_empresa111()
            ElseIf Fotografia.SALVAR_UMA_IMAGEM_PNG_A_PARTIR_DE_UM_PICTURBOX(PictureBox1, VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa, "Logo2") AndAlso pp.ACTIVAR_A_SUBSTITUIÇÃO_DA_FOTO111() Then
                MessageBox.Show("O logotipo será actualizado no próximo arranque!", "ANGOGESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("ERRO: Falha ao guardar o logotipo!", "ANGOGESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    Private Sub botaoContinuar_Click(sender As Object, e As EventArgs) Handles botaoContinuar.Click
        Me.Close()
    End Sub

End Class
