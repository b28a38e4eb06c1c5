' Declares the controls of one part of a partial Windows Forms class: labels, status-strip labels,
' a button, a status strip, a drop-down button with menu items, a check box, a combo box and grid
' columns. Every field is Friend WithEvents, so handlers elsewhere in the class can attach through
' Handles clauses, and other code in the same assembly can reach the fields. Each field is Nothing
' until an instance is assigned.
Imports Bunifu
Imports BunifuAnimatorNS
Imports Microsoft.VisualBasic.PowerPacks
Imports TouchlessLib
Imports System
Imports System.Drawing.Drawing2D
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Threading
Imports System.Windows.Forms
Imports System.Windows.Forms.TabControl
Imports System.Threading.Thread
Imports System.Windows.Forms.DataGridView
Imports System.Array
Imports System.Security.Permissions
Imports System.Net.Mail
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports Lanrobex

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmTelaDeVenda2021_FR
    Inherits System.Windows.Forms.Form

    'Requerido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Reading or setting Text on any of these fields before an instance is assigned throws a
    ''' NullReferenceException.
    ''' </summary>
    Friend WithEvents legendaDescontoGlobal As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents rodapeFormasDePagamento As System.Windows.Forms.Label
    Friend WithEvents rodapeMoradaDoClienteXML As System.Windows.Forms.Label
    ''' <summary>
    ''' A ToolStripStatusLabel is drawn only once it is in a StatusStrip's Items collection.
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
    ''' Because the field is WithEvents, assigning a new Button detaches Handles-clause handlers
    ''' from the old instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents botaoAdicionar As System.Windows.Forms.Button
    ''' <summary>
    ''' ToolStripStatusLabel fields display inside a StatusStrip such as this one.
    ''' </summary>
    Friend WithEvents StatusStrip3 As System.Windows.Forms.StatusStrip
    ''' <summary>
    ''' A ToolStripDropDownButton opens its DropDownItems list when clicked.
    ''' </summary>
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    ''' <summary>
    ''' ToolStripMenuItem fields raise Click, which Handles clauses on these WithEvents fields can
    ''' catch.
    ''' </summary>
    Friend WithEvents botaoCambiarEndereco As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents botaoDescontoGlobal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rodapeTaxaCambio As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCAE As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel66 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeNumeroDeCompras As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorPrazo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel69 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoModulo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents botaoPausarEmissao As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel70 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDataUltmoDocumento As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' CheckedChanged fires when code sets Checked as well as when the user clicks, so handlers run
    ''' on programmatic changes too.
    ''' </summary>
    Friend WithEvents selectorEntregaAoDomicilio As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripStatusLabel71 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel72 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoPreVenda As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel74 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoPreVendaAGT As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel73 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoPreVendaImportada As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' SelectedIndexChanged also fires when code sets SelectedIndex, including to -1 when the
    ''' selection is cleared.
    ''' </summary>
    Friend WithEvents ComboFormaDePagamento As System.Windows.Forms.ComboBox
    Friend WithEvents rodapeValorCaixa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeValorBanco As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' The order of these column declarations does not set the grid's column order; that comes from
    ''' the order the columns are added to the grid and from their DisplayIndex.
    ''' </summary>
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' An image column shows a placeholder image for a null cell value unless
    ''' DefaultCellStyle.NullValue is changed.
    ''' </summary>
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewImageColumn
    ''' <summary>
    ''' Clicks on a button column raise the grid's CellContentClick event, not an event on the
    ''' column, so a handler must check ColumnIndex.
    ''' </summary>
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rodapeTotalGeralDebitoOuCredito As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Visual Basic identifiers may contain accented letters such as á, so any Handles clause must
    ''' spell this name exactly the same way.
    ''' </summary>
    Friend WithEvents AdicionarComentárioNaFacturaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel75 As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Like the other status labels, this one shows only text that code assigns to its Text
    ''' property.
    ''' </summary>
    Friend WithEvents rodapeTotalRetencaoNaFonte As System.Windows.Forms.ToolStripStatusLabel

End Class
