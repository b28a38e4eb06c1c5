Module ModuloProgramador
    ''' <summary>
    ''' As a module property, this one value is shared by the whole application.
    ''' </summary>
    Public Property CheveChaveChave As String = "CHAVE_DO_PROGRAMADOR_PLACEHOLDER"

    ''' <summary>
    ''' Set by FrmLoginProgramador23: "SIM" when the programmer signed in, "NÃO" or "CANCELAR" otherwise.
    ''' </summary>
    Public Estado_De_autorizacao_do_programador As String = "NÃO"

    ''' <summary>
    ''' Opens the programmer's panel when the last FrmLoginProgramador23 signed in; each sign-in serves once.
    ''' </summary>
    Public Sub Entrar_no_painel_do_programador()
        If Estado_De_autorizacao_do_programador = "SIM" Then
            Estado_De_autorizacao_do_programador = "NÃO"
            Dim Painel As New frmMenuSoProgramador
            Painel.ShowInTaskbar = False
            Painel.ShowDialog()
        End If
    End Sub
End Module
