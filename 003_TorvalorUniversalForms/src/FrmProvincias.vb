''' <summary>
''' Lists the provinces (of one country when rodapeCodigoPaisEmGestao holds its code, all for "Todos").
''' </summary>
Public Class FrmProvincias
    Inherits FormularioComRodape

    Public ReadOnly rodapeStringDeConexao As ToolStripStatusLabel = ETIQUETA("rodapeStringDeConexao")
    Public ReadOnly rodapeCodigoPaisEmGestao As ToolStripStatusLabel = ETIQUETA("rodapeCodigoPaisEmGestao")

    Private Sub FrmProvincias_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = "Províncias"
        MOSTRAR(rodapeStringDeConexao.Text, "SELECT CodigoProvincia, Designacao FROM Tb00Provincias WHERE ? IN ('Todos', 'Vazio') OR CodigoPais = ? ORDER BY Designacao", rodapeCodigoPaisEmGestao.Text, rodapeCodigoPaisEmGestao.Text)
    End Sub

End Class
