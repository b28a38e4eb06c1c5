''' <summary>
''' Lists the countries.
''' </summary>
Public Class FrmPaises
    Inherits FormularioComRodape

    Public ReadOnly rodapeStringDeConexao As ToolStripStatusLabel = ETIQUETA("rodapeStringDeConexao")
    Public ReadOnly rodapeStringDeConexaoBDPais As ToolStripStatusLabel = ETIQUETA("rodapeStringDeConexaoBDPais")

    Private Sub FrmPaises_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = "Países"
        ' Countries are read through rodapeStringDeConexao and sorted by name. MOSTRAR shows them
        ' as two unnamed columns, code then name.
        MOSTRAR(rodapeStringDeConexao.Text, "SELECT CodigoPais, Designacao FROM Tb00Paises ORDER BY Designacao")
    End Sub

End Class
