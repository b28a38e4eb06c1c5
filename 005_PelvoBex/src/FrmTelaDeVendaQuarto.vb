' Declares the controls of a Windows Forms form as fields of one part of a partial class, and
' imports namespaces that the class's other code can use without qualification. Every control
' field is Friend WithEvents. Friend makes it reachable from any code in the same assembly.
' WithEvents lets methods in the class handle its events through Handles clauses, and assigning a
' new control to the field moves those handlers onto the new instance.
Imports System.IO.File
Imports System.Data.OleDb
Imports Lanrobex
Imports System.Math
Imports PelvoBex.PesquisaDeProduto
Imports PelvoBex.ProcuraCliente
Imports PelvoBex.esconderWindowsFormulario
Imports System.Drawing.Drawing2D
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmTelaDeVendaQuarto
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Status-strip labels are declared in pairs, a numbered label followed by a named one, so each
    ''' named label sits next to its numbered partner in this list.
    ''' </summary>
    Friend WithEvents ToolStripStatusLabel91 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeMultipagamento As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Menu items raise Click when chosen, which is the event a Handles clause would bind to.
    ''' </summary>
    Friend WithEvents botaoEditarProduto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents EditarOPreçoDoServiçoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Text-box columns hold cells whose values are edited as plain text, so numeric values read
    ''' from them need converting.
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
    ''' Text is always a String, so arithmetic on this value needs an explicit numeric conversion.
    ''' </summary>
    Friend WithEvents textoValorCaixa As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolStripStatusLabel19 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeNumeroDeVendas1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' SelectedIndex is -1 while nothing is selected, so code reading the selection must allow for
    ''' that case.
    ''' </summary>
    Friend WithEvents comboQuartos As System.Windows.Forms.ComboBox
    Friend WithEvents textoApelido2 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel29 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoViagem As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel55 As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Despite its name, this field is a ToolStripStatusLabel, not a ComboBox, so it offers only
    ''' Text and no Items or selection.
    ''' </summary>
    Friend WithEvents comboTipoDocumento As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents legendaNomeServico As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel57 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoAssentoViagem As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoTelefone As System.Windows.Forms.TextBox
    Friend WithEvents textoBi As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents comboServico As System.Windows.Forms.ComboBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel58 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCategoriaQuarto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel104 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoQuarto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents legendaPreco As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel61 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoServicoDoQuarto As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Raises CheckedChanged whenever Checked flips, including when code sets it.
    ''' </summary>
    Friend WithEvents selectorRetencao As System.Windows.Forms.CheckBox

End Class
