' Form that runs the same per-company initialisation routine both when it loads and when the
' Entrar button is clicked, so it always runs at least once before any click.
Imports System.Data.OleDb
Imports System.Math
Public Class F000_teste_MAM_VI

    ''''''''''''''''''''''''''''''''''''''' Sub Rotinas '''''''''''''''''''''''''''''''''''''''''''''''''

    Private Sub INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()

    End Sub

    Private Sub botaoEntrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoEntrar.Click
        Call INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()
    End Sub

    Private Sub F000_teste_MAM_VI_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs on load, so the values are set before the user can press the button.
        INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()
    End Sub

End Class
