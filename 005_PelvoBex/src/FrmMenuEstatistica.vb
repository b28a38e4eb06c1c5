''' <summary>
''' On load, the form clears panelSala and fills it with a docked FzEstatisticaCcEstados control;
''' both navigation routines build that same control, so either call shows the same view.
''' </summary>
Public Class FrmMenuEstatistica

    Private Sub IR_PARA_ESTATISTICA_ESSTADO()

        Dim oMenu As New FzEstatisticaCcEstados
        panelSala.Controls.Clear()
        oMenu.Dock = DockStyle.Fill
        panelSala.Controls.Add(oMenu)


    End Sub

    Private Sub IR_PARA_ESTATISTICA_CIDADES()
        Dim oMenu As New FzEstatisticaCcEstados
        panelSala.Controls.Clear()
        oMenu.Dock = DockStyle.Fill
        panelSala.Controls.Add(oMenu)
    End Sub

    Private Sub FrmMenuEstatistica_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        IR_PARA_ESTATISTICA_CIDADES()

    End Sub
End Class
