''' <summary>
''' The licence registration screen of the module named in rodapeCodigoModuloInformado. No code here makes or checks a licence: it holds only the footer its caller fills.
''' </summary>
Public Class FrmRegistoDeLicenca
    Inherits FormularioComRodape

    Public ReadOnly rodapeCodigoModuloInformado As ToolStripStatusLabel = ETIQUETA("rodapeCodigoModuloInformado")
    Public ReadOnly rodapeNifDoCliente As ToolStripStatusLabel = ETIQUETA("rodapeNifDoCliente")
    Public ReadOnly rodapeStringDeConexao As ToolStripStatusLabel = ETIQUETA("rodapeStringDeConexao")
    Public ReadOnly rodapeStringDeConexaoDeLicencas As ToolStripStatusLabel = ETIQUETA("rodapeStringDeConexaoDeLicencas")
End Class
