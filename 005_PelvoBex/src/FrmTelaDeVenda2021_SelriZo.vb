' Declares this form's controls as WithEvents fields, so methods can handle their events through
' Handles clauses rather than adding handlers by hand.
Imports Lanrobex
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTelaDeVenda2021_SelriZo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared here but never created, so it stays Nothing until something assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents textoHoraLevantamento As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents textoTempo As System.Windows.Forms.NumericUpDown
    Friend WithEvents comboUnidadeTempo As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' The last three fields are labels shown inside this status strip.
    ''' </summary>
    Friend WithEvents StatusStrip2 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel67 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeEnderecoLegivel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel26 As System.Windows.Forms.ToolStripStatusLabel

End Class
