''' <summary>
''' Lists the municipalities (of one province when rodapeCodigoProvinciaEmGestao holds its code, all for "Todos").
''' </summary>
Public Class FrmMunicipios
    Inherits FormularioComRodape

    Public ReadOnly rodapeStringDeConexao As ToolStripStatusLabel = ETIQUETA("rodapeStringDeConexao")
    Public ReadOnly rodapeCodigoProvinciaEmGestao As ToolStripStatusLabel = ETIQUETA("rodapeCodigoProvinciaEmGestao")

    Private Sub FrmMunicipios_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = "Municípios"
        MOSTRAR(rodapeStringDeConexao.Text, "SELECT CodigoMunicipio, Designacao FROM Tb00Municipios WHERE ? IN ('Todos', 'Vazio') OR CodigoProvincia = ? ORDER BY Designacao", rodapeCodigoProvinciaEmGestao.Text, rodapeCodigoProvinciaEmGestao.Text)
    End Sub

End Class
