''' <summary>
''' When the form loads, it fills each of two container controls with a newly created control docked
''' to fill it, first clearing whatever that container held.
''' </summary>
Public Class FrmMenuSaftMenu


    Private Sub CARREGAR_DOCUMENTOS()
        ' Clearing first means the container holds only the new control, even if this runs again.
        contentorDocumentos.Controls.Clear()
        Dim objDoc As New Fz02MenuSaftDocument()
        objDoc.Dock = DockStyle.Fill
        contentorDocumentos.Controls.Add(objDoc)
    End Sub

    Private Sub CARREGAR_HISTORICO()
        contentorHitorico.Controls.Clear()
        Dim objDoc As New Fz02MenuSaft()
        objDoc.Dock = DockStyle.Fill
        contentorHitorico.Controls.Add(objDoc)
    End Sub

    Private Sub FrmMenuSaftMenu_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        CARREGAR_DOCUMENTOS()
        CARREGAR_HISTORICO()
    End Sub
End Class
