''' <summary>
''' The super warehouse of the control panel's utilities: its products panel (Fz02MenuProdutos17),
''' which receives stock, transfers it to the store and shows each product's stock card.
''' </summary>
Public Class frmMenuSoArmazem2

    Private Sub frmMenuSoArmazem2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Menu As New Fz02MenuProdutos17
        Menu.Dock = DockStyle.Fill
        contentorSala.Controls.Add(Menu)
    End Sub
End Class
