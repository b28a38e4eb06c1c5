''' <summary>
''' Shows what is registered of the module named in rodapeCodigoModuloModulo (tb00Registos): its name, dates and state.
''' </summary>
Public Class Frm00SobreRegisto
    Inherits FormularioComRodape

    Public ReadOnly rodapeCodigoModuloModulo As ToolStripStatusLabel = ETIQUETA("rodapeCodigoModuloModulo")
    Public ReadOnly rodapeNifDoCliente As ToolStripStatusLabel = ETIQUETA("rodapeNifDoCliente")
    Public ReadOnly rodapeStringDeConexao As ToolStripStatusLabel = ETIQUETA("rodapeStringDeConexao")
    Public ReadOnly rodapeStringDasLicencas As ToolStripStatusLabel = ETIQUETA("rodapeStringDasLicencas")

    Private Sub Frm00SobreRegisto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = "Sobre o registo"
        MOSTRAR(rodapeStringDeConexao.Text, "SELECT NomeDoModulo, DataInstalacao, DataRegisto, EstadoDeActividade FROM tb00Registos WHERE CodigoDoModulo = ?", rodapeCodigoModuloModulo.Text)
    End Sub

End Class
