' Declares a form whose only handler, for Button1's click, has an empty body.
Imports System.Data.OleDb
Imports Lanrobex
Imports System.Windows.Forms.DataVisualization.Charting
Public Class FrmErrodIdentificados
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

    End Sub
End Class
