''' <summary>
''' On load, replaces everything in contentorSala with a single new FzContasBancarias control docked
''' to fill it.
''' </summary>
Public Class FrmContaBancarias

    Private Sub IR_PARA_DADOS_BANCARIOS()
        ' Clearing first means each call leaves only one control in the container instead of
        ' stacking them.
        Me.contentorSala.Controls.Clear()
        Dim fz As New FzContasBancarias
        fz.Dock = DockStyle.Fill
        Me.contentorSala.Controls.Add(fz)
    End Sub
    Private Sub FrmContaBancarias_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        IR_PARA_DADOS_BANCARIOS()
    End Sub
End Class
