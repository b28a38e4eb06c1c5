''' <summary>
''' Opens application screens as modal dialogs, with each routine blocking until its form closes, or
''' delegates to the control-panel routine. It also clears a host container, disposing its child
''' controls from the last index down so that removals do not shift the indexes still to be visited.
''' </summary>
Module ModuloAbreFormulario
    Public Sub SELECCIONAR_FORMULARIO_Lancamento()

        Dim ADM_FORMULARIO As New Diversos000
        ADM_FORMULARIO.ShowDialog()

    End Sub
    Public Sub SELECCIONAR_FORMULARIO_menu()
        ABRIR_PAINEL_DE_CONTROLO()
    End Sub
    Public Sub SELECCIONAR_FORMULARIO_PRISARIO()

        Dim ADM_FORMULARIO As New MenuTesteDeMAM_VI
        ADM_FORMULARIO.ShowDialog()

    End Sub
    Public Sub SELECCIONAR_FORMULARIO()
        Dim ADM_FORMULARIO As New frmMenuIntegrado
        ADM_FORMULARIO.ShowDialog()
    End Sub
    ''' <summary>
    ''' Empties a container that hosts menu screens and releases the screens it held.
    ''' </summary>
    Public Sub LIMPAR_CONTENTOR(ByVal Contentor As Control)
        For i As Integer = Contentor.Controls.Count - 1 To 0 Step -1
            Contentor.Controls(i).Dispose()
        Next
        Contentor.Controls.Clear()
    End Sub
End Module
