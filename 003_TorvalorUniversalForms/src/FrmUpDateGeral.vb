''' <summary>
''' The update screen. No code here names an update source, so it holds only the footer its caller fills.
''' </summary>
Public Class FrmUpDateGeral
    Inherits FormularioComRodape

    Public ReadOnly rodapeStringDeConexao As ToolStripStatusLabel = ETIQUETA("rodapeStringDeConexao")
End Class
