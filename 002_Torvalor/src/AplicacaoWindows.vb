' Registers or unregisters the running executable as a logon program for the current user by
' writing or deleting a named value under the Run registry key, then confirms with a message box.
Imports Microsoft.Win32

Public Class AplicacaoWindows

    Sub ADICIONAR_NO_INICIAR_DO_WINDOWS(ByVal NomeDoExecutavelSemExtencao50 As String)

        Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)

        key.SetValue(NomeDoExecutavelSemExtencao50, Application.ExecutablePath)

        key.Close()

        MessageBox.Show("O aplicativo foi adicionado ao iniciar do Windows com sucesso!")

    End Sub

    Sub REMOVER_DO_INICIAR_DO_WINDOWS(ByVal NomeDoExecutavelSemExtencao50 As String)

        Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)

        ' False makes a missing value a no-op instead of an exception.
        key.DeleteValue(NomeDoExecutavelSemExtencao50, False)

        key.Close()

        MessageBox.Show("O aplicativo foi removido do iniciar do Windows com sucesso!")

    End Sub

End Class
