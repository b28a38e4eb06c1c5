''' <summary>
''' Detects a test run by checking, case-sensitively, whether the startup folder path ends in
''' "Debug".
''' </summary>
Module ModuloIni


    Public Sub ACTUALIZAR_LOGIN(Usuario80, Senha80)

    End Sub

    Public Function estamos_em_teste() As Boolean
        Dim Asss As String = Application.StartupPath
        Dim resp As Boolean

        resp = Asss.EndsWith("Debug")

        Return resp

    End Function


End Module
