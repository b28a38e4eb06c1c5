' On the first launch after a ClickOnce network-deployed install or update, shows a dialog with
' the deployed version in its footer; other launches and non-deployed runs do nothing.
Imports System.Deployment.Application

Module ControladorUPDATE

    Public Sub UP_DATE()
        If (ApplicationDeployment.IsNetworkDeployed) Then

            Dim AD = ApplicationDeployment.CurrentDeployment

            If (AD.IsFirstRun) Then
                ACTUALIZAR_ESTRUTURA_DA_BD(AD.CurrentVersion.ToString)
            End If

        End If
    End Sub

    Private Sub ACTUALIZAR_ESTRUTURA_DA_BD(Versao50 As String)
        Dim frm = New FrmAfterUPDATE
        frm.rodapeVersao.Text = Versao50
        frm.ShowDialog()
    End Sub

End Module
