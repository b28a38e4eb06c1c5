' Declares the controls of a Windows Forms form as Friend WithEvents fields: status-bar labels,
' grid columns, buttons, link labels, text boxes, combo boxes and a check box. No logic runs here,
' so each field stays Nothing until something assigns a control to it.
Imports Bunifu.Framework.Lib
Imports itextsharp.text
Imports itextsharp.text.pdf
Imports System.Data.SqlClient
Imports Lanrobex
Imports iTextSharp.text.html
Imports FacturacaoElectronica.ModeloDocumento

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmTelaDeVendaQuartoNN
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, a method can subscribe to them with a Handles clause.
    ''' Assigning a different control to a field moves those handlers from the old object to the new
    ''' one.
    ''' </summary>
    Friend WithEvents ToolStripStatusLabel91 As ToolStripStatusLabel
    ''' <summary>
    ''' Every ToolStripStatusLabel here holds only a string Text. Any code or date placed in one
    ''' reaches other code as text and must be converted before it is compared or counted.
    ''' </summary>
    Friend WithEvents rodapeMultipagamento As ToolStripStatusLabel
    Friend WithEvents botaoEditarProduto As ToolStripMenuItem
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents EditarOPreçoDoServiçoToolStripMenuItem As ToolStripMenuItem
    ''' <summary>
    ''' These columns describe the grid's layout, not its data. Under them, a cell's Value is an
    ''' Object and can be Nothing on a new or empty row.
    ''' </summary>
    Friend WithEvents Column9 As DataGridViewTextBoxColumn
    Friend WithEvents Column11 As DataGridViewTextBoxColumn
    Friend WithEvents Column12 As DataGridViewTextBoxColumn
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column13 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    ''' <summary>
    ''' A LinkLabel reports clicks on its link through LinkClicked, separately from the general
    ''' Click event.
    ''' </summary>
    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents ToolStripStatusLabel6 As ToolStripStatusLabel
    Friend WithEvents rodapeDataUltmoDocumento As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel20 As ToolStripStatusLabel
    Friend WithEvents rodapeCodigoPreVendaImportada As ToolStripStatusLabel
    ''' <summary>
    ''' This is a TextBox, so its Text is a string. Any amount read from it has to be parsed before
    ''' it can be used in arithmetic.
    ''' </summary>
    Friend WithEvents textoValorCaixa As TextBox
    Friend WithEvents LinkLabel2 As LinkLabel
    Friend WithEvents ToolStripStatusLabel19 As ToolStripStatusLabel
    Friend WithEvents rodapeNumeroDeVendas1 As ToolStripStatusLabel
    Friend WithEvents textoApelido2 As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents ToolStripStatusLabel29 As ToolStripStatusLabel
    Friend WithEvents rodapeCodigoViagem As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel55 As ToolStripStatusLabel
    ''' <summary>
    ''' Despite the name, this is a ToolStripStatusLabel, not a ComboBox. It has no item list or
    ''' selection, only Text.
    ''' </summary>
    Friend WithEvents comboTipoDocumento As ToolStripStatusLabel
    Friend WithEvents legendaNomeServico As Label
    Friend WithEvents ToolStripStatusLabel57 As ToolStripStatusLabel
    Friend WithEvents rodapeCodigoAssentoViagem As ToolStripStatusLabel
    Friend WithEvents Label4 As Label
    ''' <summary>
    ''' When nothing is chosen, SelectedIndex is -1 and SelectedItem is Nothing, so readers must
    ''' check for that before using the selection.
    ''' </summary>
    Friend WithEvents comboServico As ComboBox
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents ToolStripStatusLabel58 As ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCategoriaQuarto As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel104 As ToolStripStatusLabel
    Friend WithEvents rodapeCodigoQuarto As ToolStripStatusLabel
    Friend WithEvents Button1 As Button
    Friend WithEvents legendaPreco As Label
    Friend WithEvents ToolStripStatusLabel61 As ToolStripStatusLabel
    Friend WithEvents rodapeCodigoServicoDoQuarto As ToolStripStatusLabel
    Friend WithEvents Button2 As Button
    ''' <summary>
    ''' Checked gives True or False, while CheckState can also be Indeterminate if ThreeState is
    ''' turned on.
    ''' </summary>
    Friend WithEvents selectorRetencao As CheckBox

End Class
