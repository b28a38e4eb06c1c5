' Builds the main start screen. On load it sets footer visibility from the test flag, reads the
' stored background image path from the system variable "FotoAmbiente", loads that image, shows
' which server the connection uses and fills the right panel. Each menu handler writes a new path
' to that same variable, copies it into the footer label and reloads the image. The loader reads
' its path from that label, so the label's text is the state shared between the handlers and the
' loader.
Imports Lanrobex

Public Class Fz00PaginaInicialGeral

    Private Sub MOSTRAR_PAINEL_DIREITO()
        ' Clearing first means repeated calls replace the start panel instead of stacking copies.
        contentorPainelDireito.Controls.Clear()
        Dim painelInicio As New FzInicioDoPainelControlo
        painelInicio.Dock = DockStyle.Fill
        Me.contentorPainelDireito.Controls.Add(painelInicio)
    End Sub

    Private Sub MOSTRAR_DADOS_DA_CONEXAO()
        Dim servidor As String = VARIAVEIS_DE_CONEXAO.dalbenia.Servidor
        Dim server As String
        ' UCase on both sides makes the match case-insensitive, so "C:\Dados" equals "c:\dados".
        If UCase(servidor) = UCase(Pasta_Servidora_padrao) Then
            server = $"We are using local server (Machine Cliente mode)"
        Else
            server = $"(Estamos e produção). Servidor: {servidor}"
        End If

        Me.rodapeCaminhoDoServidor.Text = server

        Me.rodapeCaminhoDoServidor.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
    End Sub

    Private Sub Fz00PaginaInicialGeral_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        ' The label must hold the path before CARREGAR_IMAGEM_DO_FUNDO runs, because that method
        ' reads the path from the label.
        Me.rodapeCaminhoImagemFundo.Text = Aplicacao.BUSCAR_VALOR_DE_UMA_VARIAVEL_DO_SISTEMA("FotoAmbiente")
        CARREGAR_IMAGEM_DO_FUNDO()
        MOSTRAR_DADOS_DA_CONEXAO()
        MOSTRAR_PAINEL_DIREITO()
    End Sub

    Private Sub CARREGAR_IMAGEM_DO_FUNDO()
        Try
            Dim End_foto As String = Me.rodapeCaminhoImagemFundo.Text
            Me.FotoDoAmbiente.Load(End_foto)
        Catch ex As Exception
            Me.FotoDoAmbiente.Image = Nothing
        End Try
    End Sub

    Private Sub DefinirImagemPadrãToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DefinirImagemPadrãToolStripMenuItem.Click
        ' The file's existence is not checked here, so a missing Logo.png ends in the empty
        ' background from the catch.
        Dim caminhoDaFoto As String = Application.StartupPath & "/Logo.png"
        Aplicacao.ACTUALIZAR_UMA_VARIAVEL_STRING_DO_SISTEMA("FotoAmbiente", caminhoDaFoto)
        Dim titulo As String = $"ACABOU DE DEFINIR A LOGOMARCA DA"
        Dim msg As String = $" EMPRESA COMO!IMAGEM DO FUNDO.{vbCrLf}Será apresentada em seguida."
        Dim msg_final As String = $"{titulo}{vbCrLf}{msg}"
        MessageBox.Show(msg_final, "Remoção da imagem do fundo", MessageBoxButtons.OK, MessageBoxIcon.Information)
        rodapeCaminhoImagemFundo.Text = caminhoDaFoto
        CARREGAR_IMAGEM_DO_FUNDO()
    End Sub

    Private Sub PersonalizarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PersonalizarToolStripMenuItem.Click
        ' Cancelling the dialog leaves both the stored variable and the current image unchanged.
        If ProcuradorDeFoto.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If
        Dim caminhoDaFoto As String = ProcuradorDeFoto.FileName
        Aplicacao.ACTUALIZAR_UMA_VARIAVEL_STRING_DO_SISTEMA("FotoAmbiente", caminhoDaFoto)
        Dim titulo As String = $"A IMAGEM DO FUNDO FOI ALTERADA!"
        Dim msg As String = $"Será mostrada em seguida."
        Dim msg_final As String = $"{titulo}{vbCrLf}{msg}"
        MessageBox.Show(msg_final, "Remoção da imagem do fundo", MessageBoxButtons.OK, MessageBoxIcon.Information)
        rodapeCaminhoImagemFundo.Text = caminhoDaFoto
        CARREGAR_IMAGEM_DO_FUNDO()
    End Sub

    Private Sub ExcluirFundoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExcluirFundoToolStripMenuItem.Click
        Dim caminhoDaFoto As String = "Nenhum"
        Aplicacao.ACTUALIZAR_UMA_VARIAVEL_STRING_DO_SISTEMA("FotoAmbiente", caminhoDaFoto)
        Dim titulo As String = $"A IMAGEM DO FUNDO FOI REMOVIDA!"
        Dim msg As String = $"Está utilizado fundo branco."
        Dim msg_final As String = $"{titulo}{vbCrLf}{msg}"
        MessageBox.Show(msg_final, "Remoção da imagem do fundo", MessageBoxButtons.OK, MessageBoxIcon.Information)

        rodapeCaminhoImagemFundo.Text = caminhoDaFoto
        CARREGAR_IMAGEM_DO_FUNDO()
    End Sub

    Private Sub FotoDoAmbiente_Click(sender As Object, e As EventArgs) Handles FotoDoAmbiente.Click

    End Sub
End Class
