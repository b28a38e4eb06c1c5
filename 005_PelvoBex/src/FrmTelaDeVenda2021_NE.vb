' Declares the controls of a Windows Forms form as a designer-generated partial class, so every
' partial declaration of the class shares these same fields. Each field is Friend and WithEvents.
' Code in the same assembly can reach each control, and any handler bound with a Handles clause is
' attached or detached whenever the field is reassigned. Being reference-type fields, they hold
' Nothing until assigned.
Imports Lanrobex

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmTelaDeVenda2021_NE
    Inherits System.Windows.Forms.Form

    'Field to store the component container
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The order of declaration here does not set layout or tab order. Those depend on each
    ''' control's position and on the order controls are added to the form.
    ''' </summary>
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents legendaTroco As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents legendaPrecoFinal2 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents legendaAdiantamento As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents legendaDescontoGlobal As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents rodapeFormasDePagamento As System.Windows.Forms.Label
    Friend WithEvents rodapeMoradaDoClienteXML As System.Windows.Forms.Label
    ''' <summary>
    ''' ToolStripStatusLabel items are not Controls. They appear only once added to the Items
    ''' collection of a StatusStrip.
    ''' </summary>
    Friend WithEvents ToolStripStatusLabel42 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEhVendaPadrao As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendaModoVendaPadrao As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel54 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTaxaDesconto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel61 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeUsername2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel63 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEhChefeDeVendas As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel68 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeGereStock As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' botaoAdicionar is the only Button field. A Handles-bound Click handler fires only while this
    ''' field holds the button instance.
    ''' </summary>
    Friend WithEvents botaoAdicionar As System.Windows.Forms.Button
    Friend WithEvents StatusStrip3 As System.Windows.Forms.StatusStrip
    ''' <summary>
    ''' A ToolStripDropDownButton shows menu items only through its DropDownItems collection.
    ''' </summary>
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents botaoDescontoGlobal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rodapeTaxaCambio As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCAE As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel66 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeNumeroDeCompras As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoStockExistente As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel69 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDataUltmoDocumento As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents PausarEmissãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Grid columns take effect only after being added to a DataGridView's Columns. Their display
    ''' order follows the order they are added, not declared, unless DisplayIndex is set.
    ''' </summary>
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Column3 is an image column, so its cells expect an Image value rather than text.
    ''' </summary>
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewImageColumn
    ''' <summary>
    ''' Clicks on Column4's buttons raise the grid's CellContentClick event, not an event on the
    ''' column.
    ''' </summary>
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AdicionarComentárioNaFacturaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
