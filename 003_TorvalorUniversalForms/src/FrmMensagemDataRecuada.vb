''' <summary>
''' Tells the user the computer's date is before the last login. On closing it leaves "SAIR" in Aplicacao's CodigoDoMomento, and the login then ends the program.
''' </summary>
Public Class FrmMensagemDataRecuada
    Inherits FormularioComRodape

    Public ReadOnly rodapeStringDeConexao As ToolStripStatusLabel = ETIQUETA("rodapeStringDeConexao")

    Private Sub FrmMensagemDataRecuada_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = "Data recuada"
        Controls.Add(New Label With {.Text = "A data deste computador é anterior à do último acesso." & vbCrLf & "Corrija a data e volte a entrar.", .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter})
        Controls.Remove(Tabela)
    End Sub

    Private Sub FrmMensagemDataRecuada_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Aplicacao.ACTUALIZAR_CODIGO_DO_MOMENTO("SAIR")
    End Sub

End Class
