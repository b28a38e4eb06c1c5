''' <summary>
''' On load, empties Panel2 and docks a fresh FzPacotes instance to fill it.
''' </summary>
Public Class F018MenuPacotes


    Private Sub F018MenuPacotes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Panel2.Controls.Clear()
        Dim frm As New FzPacotes
        frm.Dock = DockStyle.Fill
        Panel2.Controls.Add(frm)

    End Sub


End Class
