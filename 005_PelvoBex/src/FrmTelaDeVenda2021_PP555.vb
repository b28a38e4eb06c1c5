' Partial declaration of a Windows Form that holds designer-generated control fields: four grid
' columns, several status-strip labels, a label and two menu items. All are Friend WithEvents, so
' handler methods in the class can bind to them through Handles clauses.
Imports Bunifu
Imports Bunifu.Framework
Imports Bunifu.Framework.Lib
Imports Bunifu.Framework.UI
Imports System.Threading
Imports Lanrobex
Imports PelvoBex.clsFuncoesImpressao
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmTelaDeVenda2021_PP555
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewImageColumn
    ''' <summary>
    ''' Cells of a button column raise the owning grid's CellContentClick event when pressed, not a
    ''' click event of their own.
    ''' </summary>
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rodapeCAE As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel66 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeNumeroDeCompras As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel17 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDataUltmoDocumento As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Declared WithEvents, so assigning a new item to this field moves any Handles-bound handlers
    ''' onto that item.
    ''' </summary>
    Friend WithEvents PausarAEmissãoDoDocumentoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdicionarComentárioNaFacturaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
