''' <summary>
''' Shows a notice: rodapeTitulo as the title and rodapemensagem as the text.
''' </summary>
Public Class FrmMensagemNotificacao
    Inherits FormularioComRodape

    Public ReadOnly rodapemensagem As ToolStripStatusLabel = ETIQUETA("rodapemensagem")
    Public ReadOnly rodapeEstamosEmTesteEN As ToolStripStatusLabel = ETIQUETA("rodapeEstamosEmTesteEN")
    Public ReadOnly rodapeMostrarBoradaEN As ToolStripStatusLabel = ETIQUETA("rodapeMostrarBoradaEN")
    Public ReadOnly rodapeRodape As ToolStripStatusLabel = ETIQUETA("rodapeRodape")
    ''' <summary>
    ''' The caller sets these before showing the form. Load copies rodapeTitulo and rodapemensagem
    ''' once, so later changes do not reach the window.
    ''' </summary>
    Public ReadOnly rodapeTitulo As ToolStripStatusLabel = ETIQUETA("rodapeTitulo")

    Private Sub FrmMensagemNotificacao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = rodapeTitulo.Text
        Controls.Add(New Label With {.Text = rodapemensagem.Text, .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter})
        ' The empty grid is removed so that only the label fills the space the footer leaves.
        Controls.Remove(Tabela)
    End Sub

End Class
