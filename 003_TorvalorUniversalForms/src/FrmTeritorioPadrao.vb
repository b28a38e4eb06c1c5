''' <summary>
''' The first-start territory screen: lists the provinces of the database the caller names.
''' </summary>
Public Class FrmTeritorioPadrao
    Inherits FormularioComRodape

    Public ReadOnly rodapeStringDeConexao As ToolStripStatusLabel = ETIQUETA("rodapeStringDeConexao")
    Public ReadOnly rodapeEstamosEmTeste As ToolStripStatusLabel = ETIQUETA("rodapeEstamosEmTeste")
    Public ReadOnly rodapeMostrarMensagem As ToolStripStatusLabel = ETIQUETA("rodapeMostrarMensagem")

    Private Sub FrmTeritorioPadrao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = "Território padrão"
        MOSTRAR(rodapeStringDeConexao.Text, "SELECT CodigoPais, CodigoProvincia, Designacao FROM Tb00Provincias ORDER BY Designacao")
    End Sub

End Class
