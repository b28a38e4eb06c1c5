''' <summary>
''' The neighbourhoods screen. No table of neighbourhoods is named by the code's SQL, so it holds only the footer its caller fills.
''' </summary>
Public Class FrmBairro
    Inherits FormularioComRodape

    Public ReadOnly rodapeStringDeConexao As ToolStripStatusLabel = ETIQUETA("rodapeStringDeConexao")
End Class
