' Declares the designer-generated half of a Windows Forms form as a partial class, holding the
' form's controls as fields. Each control is a Friend WithEvents field, so any code in the
' assembly can reach it and methods of the class can attach to its events with Handles clauses.
' The imports make the Bunifu, media, imaging, text encoding and cryptography namespaces available
' to the class without qualification.
Imports Bunifu
Imports BunifuAnimatorNS
Imports System.ComponentModel
Imports System.Media
Imports System.Drawing.Imaging
Imports System.Text.ASCIIEncoding
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates


Imports Lanrobex


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmTelaDeVendaBilhetes
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each field stays Nothing until something assigns a control to it, so event code that reads a
    ''' field before that assignment throws a NullReferenceException.
    ''' </summary>
    Friend WithEvents ToolStripStatusLabel91 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeMultipagamento As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents botaoEditarProduto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents EditarOPreçoDoServiçoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The eight grid columns are declared in the order 9, 11, 12, 1, 13, 2, 3, 4. Declaration
    ''' order does not set where a column appears; that follows the order in which the columns are
    ''' added to a grid.
    ''' </summary>
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeDataUltmoDocumento As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel20 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoPreVendaImportada As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Text on this TextBox is always a String, so any arithmetic on the value needs explicit
    ''' parsing, and empty or non-numeric input must be handled there.
    ''' </summary>
    Friend WithEvents textoValorCaixa As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolStripStatusLabel19 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeNumeroDeVendas1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents comboAssento As System.Windows.Forms.ComboBox
    Friend WithEvents textoApelido2 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel29 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoViagem As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel55 As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Despite its name, comboTipoDocumento is a ToolStripStatusLabel, not a ComboBox. It offers
    ''' Text but no Items or SelectedIndex.
    ''' </summary>
    Friend WithEvents comboTipoDocumento As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendaNomeServico As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel57 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoAssentoViagem As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoTelefone As System.Windows.Forms.TextBox
    Friend WithEvents textoBi As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Each of these three CheckBox fields keeps its own Checked state, and nothing here makes them
    ''' mutually exclusive.
    ''' </summary>
    Friend WithEvents selectorComBagagem As System.Windows.Forms.CheckBox
    Friend WithEvents selectorComCriancao As System.Windows.Forms.CheckBox
    Friend WithEvents selectorRetencao As System.Windows.Forms.CheckBox

    'SISTEMA EXCLISIVO MZN ACTUAL

    'FACTURAS DE VENDA

End Class
