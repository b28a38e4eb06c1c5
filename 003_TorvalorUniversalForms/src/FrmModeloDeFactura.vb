''' <summary>
''' Lists the invoice models (TbModelos of the system database the caller names).
''' </summary>
Public Class FrmModeloDeFactura
    Inherits FormularioComRodape

    Public ReadOnly rodapeStringDeConexao As ToolStripStatusLabel = ETIQUETA("rodapeStringDeConexao")

    Private Sub FrmModeloDeFactura_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = "Modelos de factura"
        MOSTRAR(rodapeStringDeConexao.Text, "SELECT CodigoModelo, CodigoTipoDocumento, CodigoTamanho, Designacao FROM TbModelos WHERE Excluido = False ORDER BY Ordem")
    End Sub

End Class
