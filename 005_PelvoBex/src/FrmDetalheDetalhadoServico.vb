Imports Lanrobex
''' <summary>
''' Edits the detailed description of one service line of a sale (DetalhesDetalhadosXML); a new
''' line holds "Vazio" until a description is saved.
''' </summary>
Public Class FrmDetalheDetalhadoServico

    Private Function LINHAS() As ServicosRealizadosDeUmaPSREAL23
        Return New ServicosRealizadosDeUmaPSREAL23(dalbenia.String_de_Conexao, CBool(rodapeEhProforma.Text))
    End Function

    Private Sub FrmDetalheDetalhadoServico_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Descricao As String = LINHAS().BUSCAR_DETALHE_DETALHADO_KN_DE_UMA_VENDA(rodapeCodigoVenda.Text, rodapeCodigoDetalhe.Text)
        If UCase(Descricao) <> "VAZIO" Then textoDescricao.Text = Descricao
    End Sub

    Private Sub botaoGuardar_Click(sender As Object, e As EventArgs) Handles botaoGuardar.Click
        If LINHAS().ACTUALIZAR_DETALHE_DETALHADO(rodapeCodigoVenda.Text, rodapeCodigoDetalhe.Text, textoDescricao.Text) Then
            Me.Close()
        Else
            MessageBox.Show("Falha ao guardar a descrição!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
End Class
