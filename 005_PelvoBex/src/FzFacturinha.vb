' Runs the invoice-loading routine once, each time the control's Load event fires.
Imports System.Data.OleDb

Public Class FzFacturinha

    Private Sub CARREGAR_factura_de_venda()
    End Sub

    Private Sub UserControl1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Call CARREGAR_factura_de_venda()
    End Sub


End Class
