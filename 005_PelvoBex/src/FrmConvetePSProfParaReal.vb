' Declares the controls of a Windows Forms form as fields: two grid text columns, a set of
' status-strip labels, a label and a check box. The DesignerGenerated attribute marks the class as
' managed by the Windows Forms designer, which rewrites these declarations when the form is edited
' there. None of the fields is assigned here, so each stays Nothing until the form's
' initialization code creates it.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmConvetePSProfParaReal
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' These columns show up in a DataGridView only after they are added to that grid's Columns
    ''' collection.
    ''' </summary>
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' WithEvents lets methods of this partial class bind to a label's events through Handles
    ''' clauses, and those bindings move to the new object whenever the field is reassigned.
    ''' </summary>
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoProforma77 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel42 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoVendaReal77 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoProformaAGT77 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoVendaAberta77 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel25 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoFormaPagamento As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents textoApelido As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel20 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeNumeroDeCompras As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents selectorRetencao As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripStatusLabel29 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeTotalRetencaoNaFonte As System.Windows.Forms.ToolStripStatusLabel

End Class
