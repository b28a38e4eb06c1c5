Partial Class FrmPainelDeControloM3
    Inherits System.Windows.Forms.Form

    Friend WithEvents botaoBonusDoVendedorVendas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AvançadoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ApuramentoDeLucroToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents OutrosDocumentosToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InventárioComLucroToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InventárioDeProdutosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmpresaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerFichaDaEmpresaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListaDeClientesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerPivilégiosDeUsuários1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerPrivilégiosDeUsuários1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DocumentosEmitidosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReceitasDeVendasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PagamentoDeImpostosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImpostoDeSeloToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImpostoIndustrialToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MapaDeFuncionáriosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents separadordeServiços As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TabelaDePreçosToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MapaDeRecibosEmitidosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RecibosEmitidosToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotasDeCréditoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotasDeCréditoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MapaDeCandidatosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FornecedoresToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListaDeFornecedoresToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EstatísticaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TopDeClientesToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MapaDeServiçosVendidosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DocumentosPorLançarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoBonusDoVendedorPS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoBonunusDoVendorGeral As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents botaoVendaPS As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
End Class
