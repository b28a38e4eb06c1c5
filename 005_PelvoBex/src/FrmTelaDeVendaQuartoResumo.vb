' Declares a status strip with six status labels and a check box for the designer-generated side
' of a Windows Forms form, all WithEvents so the form's handlers can bind to them through Handles
' clauses.
Imports Bunifu
Imports BunifuAnimatorNS

Imports System.ComponentModel
Imports System.Data.SqlClient
Imports Lanrobex
Imports PelvoBex.FrmCreateEditProduct

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmTelaDeVendaQuartoResumo
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend access lets other code in the same assembly read or set these controls, such as the
    ''' label texts.
    ''' </summary>
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel58 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoCategoriaQuarto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel104 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoQuarto As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel61 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rodapeCodigoServicoDoQuarto As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' This is a standard WinForms CheckBox, not a Bunifu control, so its state is read through
    ''' Checked.
    ''' </summary>
    Friend WithEvents selectorRetencao As System.Windows.Forms.CheckBox

End Class
