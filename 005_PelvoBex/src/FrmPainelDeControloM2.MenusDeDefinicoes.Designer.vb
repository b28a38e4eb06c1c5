Partial Class FrmPainelDeControloM2
    Inherits System.Windows.Forms.Form

    Friend WithEvents DetalhadoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SintéticoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents opcaoTabelasAvancadas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaogerirModulos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CategoriasToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClientesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FornecedoresToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton4 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RecibosToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotasDeDébitoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotasDeCobrançaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SuperArmazémToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelacionamentoComOsClientesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TodosDocumentosDeVendaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContasÀReceberToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CONTASÀPAGARToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UtilizadoresToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CópiaDeSegurançaERestauroToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReciclagemDeDadosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DefiniçõesDeVendaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DefiniçõesDeRHumanosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DefiniçõesDeTesourariaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DefiniçõesDoEstadoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DefiniçõesDiversasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DefiniçõesDeContabilidadeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton2 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PorNºDeComprasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PorVolumeDeComprasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TOPDeProdutoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MaisVendidosToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabelasFiscaisToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MotivosDeIsençãoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImpostosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TiposDeDocumentosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
End Class
