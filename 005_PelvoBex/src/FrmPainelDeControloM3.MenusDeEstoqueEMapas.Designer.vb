Partial Class FrmPainelDeControloM3
    Inherits System.Windows.Forms.Form

    Friend WithEvents VencimentoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuaseVencidosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VencidosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EstoqueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelatórioDeEntradaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProdutosInactivosToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExistênciasToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuantidadesVendidasToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HistóricoDeExclusãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProdutosEncomendadosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SugestãoDeCompraToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RoupturaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuantidadesEmEstoqueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HistóricoDeSaídaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuantidadesVendidasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModeloSimplesToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModeloSimplesPeriódicoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModeloComEstoqueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CálculoDaReceitaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModeloComLucro1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModeloComLucro2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FicheiroSaftToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RecibosEmitidosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuVendaMercadoriaEsquerda As System.Windows.Forms.ToolStripButton
    Friend WithEvents menuVenda As System.Windows.Forms.ToolStripButton
    Friend WithEvents MapaDeOrçamentosToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MapaDeEncomendasToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MapaDePróFormasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContasÀReceberToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContasÀPagarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotasERecibosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TerceirosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClientesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TopDeClientesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NºDeComprasToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PorVolumeDeComprasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProdutosMaisVendidosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutrasOpçõesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GameficaçãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
