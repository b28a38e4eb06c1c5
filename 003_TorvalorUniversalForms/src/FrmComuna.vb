''' <summary>
''' The communes screen. No table of communes is named by the code's SQL, so it holds only the footer its caller fills.
''' </summary>
Public Class FrmComuna
    Inherits FormularioComRodape

    Public ReadOnly rodapeStringDeConexao As ToolStripStatusLabel = ETIQUETA("rodapeStringDeConexao")
End Class
