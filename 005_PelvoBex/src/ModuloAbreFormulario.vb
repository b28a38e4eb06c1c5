''' <summary>
''' Shortcuts that open menu screens. Each ShowDialog is modal, so the caller waits until that form
''' is closed.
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
End Module
