''' <summary>
''' Each menu click creates a new dialog form and shows it modally with ShowDialog, so this form
''' waits until that dialog closes, and no dialog instance or state is kept between clicks.
''' </summary>
Public Class F05MenuHospedaria

    Private Sub VerEstadoDosQuartosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VerEstadoDosQuartosToolStripMenuItem.Click
        Dim frm As New F11Quartos
        frm.ShowDialog()
    End Sub

    Private Sub Gestao2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Gestao2ToolStripMenuItem.Click
        Dim Frm As New F11CategoriaQuartos
        Frm.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        ' Opens the same rooms form as the room-status entry above, as a fresh instance each time.
        Dim Frm As New F11Quartos
        Frm.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        Dim Frm As New F11GestaoDeHospedes
        Frm.ShowDialog()
    End Sub

    Private Sub AddActegoriasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddActegoriasToolStripMenuItem.Click
        Dim Frm As New F11CategoriasHospedes
        Frm.ShowDialog()
    End Sub

    Private Sub NãoCorrenteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NãoCorrenteToolStripMenuItem.Click
        Dim Frm As New F11SeleccaoFuncionario
        Frm.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        Dim Frm As New F11Hospedes
        ' The footer text is set before ShowDialog so the guests form already holds "Padrao" when
        ' it first appears.
        Frm.rodapeCodigoCliente.Text = "Padrao"
        Frm.ShowDialog()
    End Sub

End Class
