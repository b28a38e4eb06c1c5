Partial Class FrmPainelDeControloM2
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private BBB As New Lanrobex.CopiasSigenatica(LIGACOES_LOCAL.USCAR_STRING_DE_CONEXAO_LOCAL())
    Private rr As New Lanrobex.CaixaIndividual(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
End Class
