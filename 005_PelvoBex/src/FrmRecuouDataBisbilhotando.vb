''' <summary>
''' Shown by the sale screens instead of issuing a document when the computer's date is before the
''' last document's: the document is not issued until the date is put right.
''' </summary>
Public Class FrmRecuouDataBisbilhotando

    Private Sub FrmRecuouDataBisbilhotando_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Aviso As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter,
            .Text = "A data deste computador é anterior à do último documento emitido." & vbCrLf & "Corrija a data e a hora do computador para continuar."}
        Controls.Add(Aviso)
        Aviso.BringToFront()
    End Sub

    Private Sub botaoFechar_Click(sender As Object, e As EventArgs) Handles botaoFechar.Click
        Close()
    End Sub
End Class
