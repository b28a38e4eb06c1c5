' Declares the menu entries and separators of a Windows Forms control-panel form as Friend
' WithEvents fields, so any method of this class can bind to their events through a Handles
' clause, and other code in the same assembly can reach them. Each field is Nothing until an
' instance is assigned to it.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmPainelDeControloM2
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' This separator is also declared WithEvents, though a separator only divides neighbouring
    ''' menu items visually.
    ''' </summary>
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Because the field is WithEvents, assigning a new ToolStripMenuItem to it moves Handles-bound
    ''' handlers from the old item to the new one.
    ''' </summary>
    Friend WithEvents PainelDeRelatóriosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProdutosToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ServiçosToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CategoriasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Product and service import and export are four separate fields, so each needs its own
    ''' handler or must be named in a shared Handles list.
    ''' </summary>
    Friend WithEvents ImportarProdutosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportarProdutosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InventárioDeProdutosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportarServiçosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportarServiçosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnidadesDeProdutosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DetalhesDoSistemaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GestãoDeMódulosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MaisTabelasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RHCategoriasDeIntervaloToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TOPDeServiçosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MaisVendidosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PorNºDeComprasDeServiçosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PorVolumeDeComprasDeServiçosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerTodosGráficosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' botaoTabelaCores has the same ToolStripMenuItem type as its neighbours, so it works in menus
    ''' and Handles clauses like them.
    ''' </summary>
    Friend WithEvents botaoTabelaCores As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FACTURAÇÃOELECTRÓNICAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SolicitarSériesDeDocumentosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ActivarAFacturaçãoElectronicaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The order of these declarations does not set menu order, which depends on how the items are
    ''' added to a menu's item collection.
    ''' </summary>
    Friend WithEvents ImpostoPredialToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
